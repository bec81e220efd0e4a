Namespace TelvaLin.Paint
''' <summary>
''' A text box that filters what is typed: whole numbers for DataTypes.Int (kept within
''' Minimum..Maximum when the box is left, if Maximum is above Minimum), lower or upper case letters
''' only, and no character of RestrictKeys.
''' </summary>
Public Class TextBoxControl
    Inherits TextBox

    Public Enum DataTypes
        Text
        Int
    End Enum

    Private m_SuggestionSource As AutoCompleteStringCollection

    Public Property TextBoxType As DataTypes = DataTypes.Text
    Public Property Minimum As Integer
    Public Property Maximum As Integer
    Public Property LowercaseLetterOnly As Boolean
    Public Property UppercaseLetterOnly As Boolean
    ''' <summary>
    ''' Characters that cannot be typed into the box.
    ''' </summary>
    Public Property RestrictKeys As String

    Public Property HidePassword() As Boolean
        Get
            Return Me.UseSystemPasswordChar
        End Get
        Set(ByVal value As Boolean)
            Me.UseSystemPasswordChar = value
        End Set
    End Property

    Public Property Lowercased() As Boolean
        Get
            Return Me.CharacterCasing = CharacterCasing.Lower
        End Get
        Set(ByVal value As Boolean)
            Me.CharacterCasing = If(value, CharacterCasing.Lower, CharacterCasing.Normal)
        End Set
    End Property

    Public Property SuggestionMode() As AutoCompleteMode
        Get
            Return Me.AutoCompleteMode
        End Get
        Set(ByVal value As AutoCompleteMode)
            Me.AutoCompleteMode = value
        End Set
    End Property

    Public Property SuggestionSource() As AutoCompleteStringCollection
        Get
            Return m_SuggestionSource
        End Get
        Set(ByVal value As AutoCompleteStringCollection)
            m_SuggestionSource = value
            If value IsNot Nothing Then
                Me.AutoCompleteCustomSource = value
                Me.AutoCompleteSource = AutoCompleteSource.CustomSource
            End If
        End Set
    End Property

    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        Dim c As Char = e.KeyChar
        If Not Char.IsControl(c) Then
            If TextBoxType = DataTypes.Int AndAlso Not (Char.IsDigit(c) OrElse (c = "-"c AndAlso Minimum < 0)) Then e.Handled = True
            If LowercaseLetterOnly AndAlso Not Char.IsLower(c) Then e.Handled = True
            If UppercaseLetterOnly AndAlso Not Char.IsUpper(c) Then e.Handled = True
            If RestrictKeys IsNot Nothing AndAlso RestrictKeys.IndexOf(c) >= 0 Then e.Handled = True
        End If
        MyBase.OnKeyPress(e)
    End Sub

    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        Dim v As Integer
        If TextBoxType = DataTypes.Int AndAlso Maximum > Minimum AndAlso Integer.TryParse(Me.Text, v) Then
            Me.Text = Math.Max(Minimum, Math.Min(Maximum, v)).ToString
        End If
        MyBase.OnValidating(e)
    End Sub
End Class
End Namespace
