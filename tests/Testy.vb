Imports JK_Biblioteka_1.Module_JK_Tabele
Imports JK_Towary_Inf_Dodatkowe
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' What a user does, against the database that stubs/baza.sh loads: through the form as the program
' shows it, or through the program itself, started with mono and worked with xdotool.
Public Class Testy
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance, and so a new form, for each test and calls Dispose after it;
    ''' tests run one at a time because the timer scans every open form.
    ''' </summary>
    Private ReadOnly okno As New Form_Towary_Inf_Dodatkowe
    Private ReadOnly drzewo As TreeView
    Private ReadOnly siatka As DataGridView
    Private ReadOnly komunikaty As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, also inside the message loop of a modal
    ''' ShowDialog, so it can answer a message that would otherwise block the test.
    ''' </summary>
    Private WithEvents zegar As New Timer With {.Interval = 100, .Enabled = True}
    ''' <summary>
    ''' 1-based index of the button to click: 1 is the first (OK) button, and the default 2 is the
    ''' second (Cancel).
    ''' </summary>
    Private odpowiedz As Integer = 2

    Public Sub New()
        okno.Show()
        ' DoEvents lets the form's load handling run, so the tree is filled before it is looked
        ' up.
        Application.DoEvents()
        drzewo = CType(okno.Controls.Find("TreeView_Grupy", True)(0), TreeView)
        siatka = okno.DGV_Glowny
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        zegar.Dispose()
        okno.Dispose()
    End Sub

    ' Notes an open message (title|text|buttons shown) and answers it with button nr odpowiedz.
    Private Sub zegar_Tick() Handles zegar.Tick
        ' ToList takes a snapshot, because the click below closes the form and changes OpenForms
        ' during the loop.
        For Each otwarte As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Name = "Form_Komunikat").ToList
            ' Hidden buttons stay in the list, so the index holds even when the first button is
            ' not shown.
            Dim przyciski = otwarte.Controls.OfType(Of Button).OrderBy(Function(b) b.Left).ToList
            ' Records for example "Błąd|Wprowadzono niedozwolone znaki!|1" when only the second
            ' button is visible.
            komunikaty.Add(otwarte.Text & "|" & otwarte.Controls("Label_Tekst").Text & "|" & przyciski.Where(Function(b) b.Visible).Count)
            przyciski(odpowiedz - 1).PerformClick()
        Next
    End Sub

    Private Sub Wybierz(ByVal grupa As String)
        ' Find matches node Name, the group number; Single throws on no match or on a duplicate.
        drzewo.SelectedNode = drzewo.Nodes.Find(grupa, True).Single
    End Sub

    Private Sub Wpisz(ByVal wiersz As Integer, ByVal kolumna As String, ByVal tekst As String)
        siatka.CurrentCell = siatka.Rows(wiersz).Cells(kolumna)
        ' The edit goes through the grid's editing control and is committed by EndEdit, so
        ' validation and parsing run as for typed input.
        siatka.BeginEdit(True)
        siatka.EditingControl.Text = tekst
        siatka.EndEdit()
    End Sub

    Private Function Kody() As String()
        Return siatka.Rows.Cast(Of DataGridViewRow).Select(Function(w) CStr(w.Cells("DGV_Glowny_Kod").Value)).ToArray
    End Function

    Private Function Zapisane(ByVal kod As String, ByVal kolumna As String) As Object
        ' Reads straight from the table, not from the grid; ExecuteScalar gives Nothing when no
        ' row has that code.
        Using con = JK_Polaczenie(), polecenie As New Npgsql.NpgsqlCommand("SELECT " & kolumna & " FROM CDN.Towary_JK WHERE KOD_TOWARU = @kod", con)
            polecenie.Parameters.AddWithValue("kod", kod)
            Return polecenie.ExecuteScalar()
        End Using
    End Function

    <Fact>
    Public Sub Start_pokazuje_wersje_a_Zamknij_konczy_program()
        Dim przycisk = okno.Button_Zamknij
        ' Button centre relative to the form's outer top-left: with the form at (100,100), client
        ' origin at screen (108,131) and the button at (10,20) sized 80×30, this gives (158,166) −
        ' (100,100) = (58,66).
        Dim srodek = okno.PointToScreen(przycisk.Location + New Drawing.Size(przycisk.Width \ 2, przycisk.Height \ 2)) - New Drawing.Size(okno.Location)
        ' The test's own form is hidden so that the search for visible windows finds only the
        ' started program.
        okno.Hide()
        Application.DoEvents()
        Using program = Uruchom(AppDomain.CurrentDomain.BaseDirectory)
            ' Mono may make the window anew while the program starts: it is looked up again for each try.
            For proba = 1 To 10
                Dim id = Xdotool("search", "--sync", "--onlyvisible", "--name", "^Towary - informacje dodatkowe \[ver\.[0-9]+\.[0-9]+\.[0-9]+\.[0-9]+\]$")
                Xdotool("mousemove", "--window", id, srodek.X, srodek.Y, "click", "1")
                ' Up to 10 tries of 2 s each for the click to end the program.
                If program.WaitForExit(2000) Then Exit For
            Next
            Assert.True(program.HasExited)
            Assert.Equal(0, program.ExitCode)
        End Using
        ' Zamknij with unsaved edits offers to save them first.
        okno.Show()
        Wybierz("5")
        Wpisz(0, "DGV_Glowny_GW", "7")
        ' The first button answers the save question with yes, so the edit of 7 must reach the
        ' database.
        odpowiedz = 1
        przycisk.PerformClick()
        Assert.Equal({"Uwaga|Istnieją nie zapisane dane!" & vbCrLf & "Czy zapisać zmiany?|2"}, komunikaty)
        Assert.Equal(7.0, Zapisane("USL-001", "GW"))
    End Sub

    <Fact>
    Public Sub Bez_bazy_start_mowi_o_tym_i_program_konczy_sie()
        Dim katalog = IO.Path.Combine(IO.Path.GetTempPath(), "jk_bez_bazy")
        IO.Directory.CreateDirectory(katalog)
        For Each plik In IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
            IO.File.Copy(plik, IO.Path.Combine(katalog, IO.Path.GetFileName(plik)), True)
        Next
        Dim config = IO.Path.Combine(katalog, "JKTowaryInfDodatkowe.exe.config")
        ' The copy's config points at port 1, so the connection fails and the program shows its
        ' error message.
        IO.File.WriteAllText(config, IO.File.ReadAllText(config).Replace("Port=5433", "Port=1"))
        okno.Hide()
        Using program = Uruchom(katalog)
            Xdotool("search", "--sync", "--onlyvisible", "--name", "^Brak po.+ danych!")
            ' The error message has only its second button, so the single visible OK window is
            ' clicked.
            Xdotool("mousemove", "--window", Xdotool("search", "--onlyvisible", "--name", "^OK$"), 5, 5, "click", "1")
            Assert.True(program.WaitForExit(20000))
            Assert.Equal(0, program.ExitCode)
        End Using
    End Sub

    <Fact>
    Public Sub Drzewo_grup_zagniezdzone_wedlug_rodzica()
        Assert.Equal({"Towary", "Usługi"}, drzewo.Nodes.Cast(Of TreeNode).Select(Function(w) w.Text))
        ' FullPath joins node texts with the tree's default separator "\".
        Assert.Equal("Towary\Bielizna\Biustonosze", drzewo.Nodes.Find("3", True).Single.FullPath)
    End Sub

    <Fact>
    Public Sub Grupa_pokazuje_swoje_towary_wedlug_kodu_takze_bez_danych_dodatkowych()
        Wybierz("3")
        Assert.Equal({"BIU-001", "BIU-002", "BIU-003"}, Kody)
        Assert.Equal(0.15, siatka.Rows(0).Cells("DGV_Glowny_GW").Value)
        Assert.Equal("Biustonosz sportowy 75B", siatka.Rows(0).Cells("DGV_Glowny_Opis_Nalepka").Value)
        ' A product without a row of extra data still appears, with DBNull in those columns.
        Assert.Equal(DBNull.Value, siatka.Rows(2).Cells("DGV_Glowny_GW").Value)
    End Sub

    <Fact>
    Public Sub Edycja_znaczy_wiersz_a_litery_w_liczbie_daja_komunikat()
        Wybierz("3")
        Wpisz(2, "DGV_Glowny_Rozmiar", "XL")
        Assert.Empty(komunikaty)
        ' A row's Tag True marks it as edited; untouched rows keep Nothing.
        Assert.True(siatka.Rows(2).Tag)
        Assert.Null(siatka.Rows(1).Tag)
        Assert.True(okno.Button_Zapisz.Enabled)
        Wpisz(1, "DGV_Glowny_GW", "abc")
        Assert.Equal({"Błąd|Wprowadzono niedozwolone znaki!|1"}, komunikaty)
        Assert.True(siatka.Rows(1).Tag)
    End Sub

    <Fact>
    Public Sub Zapisz_zmienia_wiersz_towaru_lub_go_dodaje()
        Wybierz("4")
        Wpisz(0, "DGV_Glowny_GW", "3")
        Wpisz(0, "DGV_Glowny_Opis_Nalepka", "Skarpety 43-46")
        Wpisz(1, "DGV_Glowny_GW", "2")
        Wpisz(1, "DGV_Glowny_Opis_Nalepka", "Skarpety wełniane")
        okno.Button_Zapisz.PerformClick()
        Assert.Equal({3.0, 2.0}, {Zapisane("SKA-001", "GW"), Zapisane("SKA-002", "GW")})
        Assert.Equal({"Skarpety 43-46", "Skarpety wełniane"}, {Zapisane("SKA-001", "Opis_Nalepka"), Zapisane("SKA-002", "Opis_Nalepka")})
        ' Saving changes only the edited columns; ROZMIAR keeps its earlier value.
        Assert.Equal("39-42", Zapisane("SKA-001", "ROZMIAR"))
        Assert.False(okno.Button_Zapisz.Enabled)
    End Sub

    <Fact>
    Public Sub Inna_grupa_pyta_o_zapis_Nie_porzuca_Tak_zapisuje()
        Wybierz("2")
        Wpisz(0, "DGV_Glowny_GW", "3")
        Wybierz("5")
        ' With the default answer (the second button) the changes are dropped, yet the other group
        ' is still shown.
        Assert.Equal({"Uwaga|Istnieją nie zapisane dane!" & vbCrLf & "Czy zapisać zmiany?|2"}, komunikaty)
        Assert.Null(Zapisane("MAJ-001", "GW"))
        Assert.Equal({"USL-001"}, Kody)
        Wybierz("2")
        Wpisz(0, "DGV_Glowny_GW", "3")
        odpowiedz = 1
        Wybierz("5")
        Assert.Equal(3.0, Zapisane("MAJ-001", "GW"))
        Assert.Equal({"USL-001"}, Kody)
    End Sub

    <Fact>
    Public Sub Odswiez_wczytuje_drzewo_bez_powtorzen()
        okno.Button_Odswiez.PerformClick()
        Assert.Equal(2, drzewo.Nodes.Count)
        Assert.Single(drzewo.Nodes.Find("3", True))
    End Sub

    <Fact>
    Public Sub Przycisk_pod_wskaznikiem_ma_niebieska_ramke()
        Dim przycisk = okno.Button_Odswiez
        ' OnMouseEnter is protected, so it is called by reflection to raise MouseEnter as the
        ' pointer would.
        Zdarzenie(przycisk, "OnMouseEnter")
        Assert.Equal(FlatStyle.Flat, przycisk.FlatStyle)
        Assert.Equal(Drawing.Color.Blue, przycisk.FlatAppearance.BorderColor)
        Zdarzenie(przycisk, "OnMouseLeave")
        Assert.Equal(FlatStyle.Standard, przycisk.FlatStyle)
    End Sub

    Private Shared Sub Zdarzenie(ByVal kontrolka As Control, ByVal metoda As String)
        GetType(Control).GetMethod(metoda, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(kontrolka, {EventArgs.Empty})
    End Sub

    Private Shared Function Uruchom(ByVal katalog As String) As Process
        Return Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(katalog, "JKTowaryInfDodatkowe.exe") & """") With {.UseShellExecute = False})
    End Function

    ' Runs xdotool, for 30 s at most, and gives back what it printed.
    Private Shared Function Xdotool(ByVal ParamArray argumenty() As Object) As String
        ' Each argument is quoted, so a window id or a regex with spaces arrives as one argument.
        Dim info As New ProcessStartInfo("xdotool", String.Join(" ", argumenty.Select(Function(a) """" & a.ToString & """"))) _
            With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using proces = Process.Start(info)
            ' Output is read before waiting, so a full pipe cannot block xdotool while WaitForExit
            ' waits.
            Dim wynik = proces.StandardOutput.ReadToEndAsync()
            If Not proces.WaitForExit(30000) Then proces.Kill()
            ' Trim drops the trailing newline, so a printed window id can be passed straight to
            ' the next call.
            Return wynik.Result.Trim()
        End Using
    End Function

End Class
