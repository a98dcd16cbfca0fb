''' <summary>
''' Builds and shows a modal message box entirely in code, with an icon, a text label and two
''' buttons on a fixed 380×150 dialog. Komunikat creates and sizes the form and places the icon and
''' label. Przycisk adds each button at the x it is given, and Obraz fetches every image by name
''' through the shared resource manager Ikony. The value returned is the DialogResult of the button
''' the user closes it with.
''' </summary>
Public Module Form_Komunikat_Module

    ''' <summary>
    ''' One resource manager for the whole module, reading the assembly's embedded resources named
    ''' JK_Biblioteka_1.Resources; Obraz looks up every icon through it.
    ''' </summary>
    Private ReadOnly Ikony As New System.Resources.ResourceManager("JK_Biblioteka_1.Resources", GetType(Form_Komunikat_Module).Assembly)

    ' Shows a modal message: "Czerwone" gives the red scheme, icons are the library's images of that
    ' name, "||" in the text breaks the line. A button with neither text nor icon is not shown;
    ' the first button answers OK, the second Cancel.
    Public Function Komunikat(ByVal kolor As String, ByVal ikona As String, ByVal tytul As String, ByVal tekst As String, _
                              ByVal przycisk_1 As String, ByVal ikona_1 As String, _
                              ByVal przycisk_2 As String, ByVal ikona_2 As String) As DialogResult
        ' Using disposes the form once ShowDialog returns, since a form shown modally is only
        ' hidden when it closes. The Name lets callers find an open message among
        ' Application.OpenForms.
        Using okno As New Form With {.Name = "Form_Komunikat", .Text = tytul, .ClientSize = New Size(380, 150), _
                                     .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterScreen, _
                                     .MaximizeBox = False, .MinimizeBox = False, .ShowInTaskbar = False}
            If kolor = "Czerwone" Then okno.BackColor = Color.MistyRose
            okno.Controls.Add(New PictureBox With {.Image = Obraz(ikona), .Location = New Point(12, 12), .Size = New Size(32, 32), _
                                                   .SizeMode = PictureBoxSizeMode.StretchImage})
            okno.Controls.Add(New Label With {.Name = "Label_Tekst", .Text = tekst.Replace("||", vbCrLf), .Location = New Point(56, 12), _
                                              .Size = New Size(312, 84), .ForeColor = If(kolor = "Czerwone", Color.DarkRed, okno.ForeColor)})
            ' Buttons sit at x 176 and 276 with width 92, so the second ends at 368, 12 px from
            ' the right edge; Enter clicks the first and Esc the second.
            okno.AcceptButton = Przycisk(okno, przycisk_1, ikona_1, DialogResult.OK, 176)
            okno.CancelButton = Przycisk(okno, przycisk_2, ikona_2, DialogResult.Cancel, 276)
            Return okno.ShowDialog()
        End Using
    End Function

    Private Function Przycisk(ByVal okno As Form, ByVal tekst As String, ByVal ikona As String, ByVal wynik As DialogResult, ByVal x As Integer) As Button
        ' Or evaluates both comparisons. A call such as Ustal_Connection's, with "" and "" for the
        ' first button, hides it and leaves only the second, OK.
        Dim nowy As New Button With {.Text = tekst, .Image = Obraz(ikona), .DialogResult = wynik, .Location = New Point(x, 108), _
                                     .Size = New Size(92, 30), .TextImageRelation = TextImageRelation.ImageBeforeText, _
                                     .Visible = tekst <> "" Or ikona <> ""}
        okno.Controls.Add(nowy)
        Return nowy
    End Function

    Private Function Obraz(ByVal nazwa As String) As Image
        If nazwa = "" Then Return Nothing
        ' An unknown name makes GetObject return Nothing, so the control just shows no image.
        Return CType(Ikony.GetObject(nazwa), Image)
    End Function

End Module
