Public Module module_jk_progres

    ' Shows the progress indicator in the middle of the form, above its other controls, and paints
    ' it at once: the work that follows runs on the same thread.
    Public Sub JK_Progres_Pokaz(ByVal form As System.Windows.Forms.Form, ByVal progres As System.Windows.Forms.ProgressBar)
        progres.Location = New System.Drawing.Point((form.ClientSize.Width - progres.Width) \ 2, (form.ClientSize.Height - progres.Height) \ 2)
        progres.Visible = True
        progres.BringToFront()
        form.Refresh()
    End Sub

    Public Sub JK_Progres_Ukryj(ByVal progres As System.Windows.Forms.ProgressBar)
        progres.Visible = False
    End Sub

End Module
