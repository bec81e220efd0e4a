''' <summary>
''' Shows the Paint editor layout (TelvaLin.Paint.Paint) filling a window.
''' </summary>
Module Program

    Sub Main()
        Application.EnableVisualStyles()
        Dim frm As New Form With {.Text = "Paint editor", .ClientSize = New System.Drawing.Size(929, 519)}
        frm.Controls.Add(New TelvaLin.Paint.Paint With {.Dock = DockStyle.Fill})
        Application.Run(frm)
    End Sub

End Module
