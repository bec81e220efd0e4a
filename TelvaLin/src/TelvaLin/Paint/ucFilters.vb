' Lets the user edit an Annotater's radius, stroke width and opacity, each through a slider paired
' with a text box. The host sets Obj and then calls SetProperties to load Obj's values into both
' controls of each pair. An edit in either control writes to Obj, copies the value into the other
' control and raises BorderDetailsChanged(True, False). Expand and Collapse resize the panel and
' raise the same event, and the cancel button raises CloseMe for the host to act on.
Imports System.Linq
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.ComponentModel.Design

Namespace TelvaLin.Paint
Public Class ucFilters
    Public Event BorderDetailsChanged(ByVal SizeChanged As Boolean, ByVal StyleChanged As Boolean)
    Public Event CloseMe()

    Private IsDragging As Boolean
    Private m_Props As BorderProperties
    Private m_Obj As Annotater

    Public Property BorderProperties() As BorderProperties
        Get
            Return m_Props
        End Get
        Set(ByVal value As BorderProperties)
            m_Props = value
        End Set
    End Property

    Public Property Obj() As Annotater
        Get
            Return m_Obj
        End Get
        Set(ByVal value As Annotater)
            m_Obj = value
        End Set
    End Property


    Public Property IsCollapsable() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public ReadOnly Property IsExpanded() As Boolean
        Get
            Return _IsExpanded
        End Get
    End Property

    ''' <summary>
    ''' With no Obj, the sliders keep their current values and the boxes show those values.
    ''' </summary>
    Public Sub SetProperties()
        tbRadius.FireEvents = False
        tbRadius.Maximum = 20
        If Me.m_Obj IsNot Nothing Then tbRadius.Value = Me.m_Obj.Radius

        tbSize.FireEvents = False
        tbSize.Minimum = 0
        tbSize.Maximum = 20
        If Me.m_Obj IsNot Nothing Then tbSize.Value = Me.m_Obj.StrokeWidth

        tbOpacity.FireEvents = False

        tbOpacity.Maximum = 100
        ' Opacity is held as a fraction and shown as a percent, so 0.35 puts the slider at 35.
        If Me.m_Obj IsNot Nothing Then tbOpacity.Value = Me.m_Obj.Opacity * 100

        ' The boxes show Obj's own radius and size, which may lie past the sliders' ends; the
        ' sliders then stop at their ends and Obj keeps its values.
        Me.txtRadius.Text = If(Me.m_Obj Is Nothing, Me.tbRadius.Value, Me.m_Obj.Radius)
        Me.txtSize.Text = If(Me.m_Obj Is Nothing, Me.tbSize.Value, Me.m_Obj.StrokeWidth)
        ' Unlike radius and size, the opacity box shows the slider's value rather than Obj's.
        Me.txtOpacity.Text = Me.tbOpacity.Value


    End Sub


    Private Sub txtTransparency_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent BorderDetailsChanged(True, False)
    End Sub
    Private Sub txtSize_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtSize.TextChanged
        ' Empty or non-numeric text, or no Obj yet, changes nothing. The value is clamped to 0..32,
        ' so "40" becomes 32 and "-3" becomes 0.
        If Me.m_Obj Is Nothing OrElse Not Integer.TryParse(txtSize.Text, Nothing) Then Exit Sub
        Dim pv As Integer = Math.Max(0, Math.Min(32, Integer.Parse(txtSize.Text)))
        If Me.m_Obj.StrokeWidth <> pv Then
            Me.m_Obj.StrokeWidth = pv

            RaiseEvent BorderDetailsChanged(True, False)
        End If
        Me.tbSize.Value = Me.m_Obj.StrokeWidth

    End Sub

    Private Sub txtRadius_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtRadius.TextChanged
        If Me.m_Obj Is Nothing OrElse Not Integer.TryParse(txtRadius.Text, Nothing) Then Exit Sub
        ' Radius is clamped to 0..10000, far past the slider's maximum of 20, so "15000" becomes
        ' 10000. The event is raised only when the radius actually changes, but the slider is set
        ' again either way.
        Dim pv As Integer = Math.Max(0, Math.Min(10000, Integer.Parse(txtRadius.Text)))
        If Me.m_Obj.Radius <> pv Then
            Me.m_Obj.Radius = pv

            RaiseEvent BorderDetailsChanged(True, False)
        End If
        Me.tbRadius.Value = Me.m_Obj.Radius

    End Sub


    Private Sub txtOpacity_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtOpacity.TextChanged
        If Me.m_Obj Is Nothing OrElse Not Integer.TryParse(txtOpacity.Text, Nothing) Then Exit Sub
        Dim pv As Integer = Math.Max(0, Math.Min(100, Integer.Parse(txtOpacity.Text)))
        ' Compared in whole percent, as the slider shows it: 0.29 times 100 is 28.999..., which
        ' rounds to 29.
        If Math.Round(Me.m_Obj.Opacity * 100) <> pv Then
            ' The / operator divides as floating point, so 29 stores 0.29 and not 0.
            Me.m_Obj.Opacity = pv / 100

            RaiseEvent BorderDetailsChanged(True, False)
        End If
        Me.tbOpacity.Value = Me.m_Obj.Opacity * 100
    End Sub

    ''' <summary>
    ''' Unlike the box handlers, the slider handlers write to Obj and raise the event even when the
    ''' value is unchanged. Setting the box text then runs txtSize_TextChanged, which finds
    ''' StrokeWidth already equal to the value and raises nothing further.
    ''' </summary>
    Private Sub tbSize_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbSize.ValueChanged

        If Me.m_Obj IsNot Nothing Then
            Me.m_Obj.StrokeWidth = tbSize.Value
            Me.txtSize.Text = tbSize.Value
            RaiseEvent BorderDetailsChanged(True, False)
        End If

    End Sub
    Private Sub tbRadius_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbRadius.ValueChanged

        If Me.m_Obj IsNot Nothing Then
            Me.m_Obj.Radius = tbRadius.Value
            Me.txtRadius.Text = tbRadius.Value
            RaiseEvent BorderDetailsChanged(True, False)
        End If

    End Sub

    Private Sub tbOpacity_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbOpacity.ValueChanged

        If Me.m_Obj IsNot Nothing Then
            ' tbOpacity.Value / 100 gives a fraction, so 35 stores 0.35. The box handler that runs
            ' next rounds 0.35 times 100 back to 35, finds no difference and raises no second
            ' event.
            Me.m_Obj.Opacity = tbOpacity.Value / 100
            Me.txtOpacity.Text = tbOpacity.Value
            RaiseEvent BorderDetailsChanged(True, False)
        End If

    End Sub


    ''' <summary>
    ''' IsCollapsable always returns True here, so each call toggles between the two sizes.
    ''' </summary>
    Public Sub ChangeState()
        If Me.IsCollapsable Then
            If Me.IsExpanded Then
                Me.Collapse()
            Else
                Me.Expand()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Expand The control
    ''' </summary>
    Public Sub Expand()
        ' Only the height differs between the two states: 268 when expanded and 50 when collapsed,
        ' with the width fixed at 305. Both states raise BorderDetailsChanged(True, False), the
        ' same event the edits raise.
        If Me.IsCollapsable AndAlso Not Me.IsExpanded Then
            Me._IsExpanded = True
            Me.Size = New Size(305, 268)
            RaiseEvent BorderDetailsChanged(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Collapse The control
    ''' </summary>
    Public Sub Collapse()
        If Me.IsCollapsable AndAlso Me.IsExpanded Then
            Me._IsExpanded = False
            Me.Size = New Size(305, 50)
            RaiseEvent BorderDetailsChanged(True, False)
        End If
    End Sub

    ''' <summary>
    ''' The panel starts out expanded, so the first call to ChangeState collapses it.
    ''' </summary>
    Private _IsExpanded As Boolean = True

    ''' <summary>
    ''' The control does not close itself; the host decides what happens when CloseMe is raised.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        RaiseEvent CloseMe()

    End Sub
End Class
End Namespace
