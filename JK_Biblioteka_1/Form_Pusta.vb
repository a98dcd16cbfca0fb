' The library's base form: a status bar that a form shows when it wants one, and a progress
' indicator that module_jk_progres shows over the form while work runs.
Public Class Form_Pusta
    Inherits System.Windows.Forms.Form

    Protected WithEvents JK_Status_Bar As System.Windows.Forms.StatusStrip
    Protected WithEvents JK_Progres As System.Windows.Forms.ProgressBar
    Protected WithEvents _Form_Opcje As System.Windows.Forms.Panel

    Public Sub New()
        JK_Status_Bar = New System.Windows.Forms.StatusStrip
        JK_Progres = New System.Windows.Forms.ProgressBar
        _Form_Opcje = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        JK_Status_Bar.Name = "JK_Status_Bar"
        JK_Status_Bar.Visible = False
        JK_Progres.Name = "JK_Progres"
        JK_Progres.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        JK_Progres.Size = New System.Drawing.Size(200, 20)
        JK_Progres.Visible = False
        _Form_Opcje.Name = "_Form_Opcje"
        _Form_Opcje.Size = New System.Drawing.Size(16, 16)
        Me.Controls.Add(_Form_Opcje)
        Me.Controls.Add(JK_Progres)
        Me.Controls.Add(JK_Status_Bar)
        Me.ResumeLayout(False)
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        If Type.GetType("Mono.Runtime") IsNot Nothing Then Dodaj_Do_Siatek(Me)
        MyBase.OnLoad(e)
    End Sub

End Class
