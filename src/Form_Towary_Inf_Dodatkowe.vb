' Lets the user pick a product group in a tree and edit extra per-product attributes in a grid,
' storing them in CDN.Towary_JK. The tree is filled when the form is shown and rebuilt on refresh.
' Selecting a group loads its products into the grid. Editing a cell marks the row through its Tag
' and enables Button_Zapisz. Zapisz_zmiany writes the marked rows. The enabled state of
' Button_Zapisz is the shared unsaved-changes flag, checked before a group change and when the
' form closes.
Imports JK_Biblioteka_1.module_jk_progres
Imports JK_Biblioteka_1.Module_JK_Tabele
Imports JK_Biblioteka_1.JK_Funkcje_Graficzne
Imports JK_Biblioteka_1.Form_Komunikat_Module
Imports System.ComponentModel

Public Class Form_Towary_Inf_Dodatkowe


    Private Sub Form_Towary_Inf_Dodatkowe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Towary - informacje dodatkowe [ver." & My.Application.Info.Version.ToString & "]"
        Me.Refresh()
    End Sub

    Sub New()

        ' This call is required by the Designer.
        InitializeComponent()
        JK_Dodaj_Handler_MouseEnter_Leave(Me)
        JK_Status_Bar.Visible = True
        Ustal_Connection(Me)
        ' End stops the whole application, not only this form, when Tag is False after the
        ' connection setup.
        If Me.Tag = False Then End

    End Sub

    Private Sub Button_Zamknij_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Zamknij.Click
        Me.Close()
    End Sub

    Private Sub Form_Towary_Inf_Dodatkowe_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Unsaved edits are offered for saving, as when another group is selected.
        If Button_Zapisz.Enabled = True AndAlso Komunikat("Czerwone", "ICO_Pytanie", "Uwaga", "Istnieją nie zapisane dane!||Czy zapisać zmiany?", "Tak", "ICO_Zapisz", "Nie", "ICO_Zamknij") = Windows.Forms.DialogResult.OK Then
            Zapisz_zmiany()
        End If
    End Sub

    Private Sub TreeView_Grupy_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView_Grupy.AfterSelect

        ' The node name is used as the group number and is pasted straight into the filter, so it
        ' must be numeric text; a node named "15" gives CDN.Towary.Twr_TwGGIDNumer=15.
        Wczytaj_Dane(e.Node.Name)

    End Sub

    Sub Wczytaj_Dane(ByVal numer_grupy As String)

        JK_Progres_Pokaz(Me, JK_Progres)

        Dim zrodlo As String
        ' Zapisz_zmiany reads these columns back by name from the bound rows, so every field in
        ' its list must also be selected here.
        Dim kolumny As String = "CDN.Towary_JK.GW, " & _
                       "CDN.Towary_JK.NW, " & _
                       "CDN.Towary_JK.KARTON_ILOSC_DUZY, " & _
                       "CDN.Towary_JK.KARTON_ILOSC_MALY, " & _
                       "CDN.Towary_JK.ROZMIAR, " & _
                       "CDN.Towary_JK.OBJ_POD_BIUSTEM, " & _
                       "CDN.Towary_JK.PLEC, " & _
                       "CDN.Towary_JK.DZIANINA," & _
                       "CDN.Towary_JK.KRAJ_POCHODZENIA, "

        kolumny = kolumny & _
                    "CDN.Towary_JK.SKLAD_DZIANINY, " & _
                    "CDN.Towary_JK.OPAK_JEDNOSTKOWE, " & _
                    "CDN.Towary_JK.KARTON_H, " & _
                    "CDN.Towary_JK.KARTON_W, " & _
                    "CDN.Towary_JK.KARTON_D, " & _
                    "CDN.Towary_JK.KARTON_OBJ_M3, " & _
                    "CDN.Towary_JK.KARTON_TARA, " & _
                    "CDN.Towary.Twr_Kod,CDN.Towary.Twr_Nazwa, cdn.Towary_JK.Opis_Nalepka"

        ' The right outer join keeps every product of the group even when it has no CDN.Towary_JK
        ' row yet. Such products show empty fields, and on save their UPDATE matches nothing, so
        ' an INSERT runs.
        zrodlo = "CDN.Towary_JK RIGHT OUTER JOIN CDN.Towary ON CDN.Towary_JK.KOD_TOWARU = CDN.Towary.Twr_Kod"

        ' Only the designer-defined columns are shown, bound by their DataPropertyName.
        DGV_Glowny.AutoGenerateColumns = False

        DGV_Glowny.DataSource = Tabela_Select(kolumny, _
                                              zrodlo, _
                                              "CDN.Towary.Twr_TwGGIDNumer=" & numer_grupy, _
                                              "CDN.Towary.Twr_Kod", _
                                              False)

        JK_Progres_Ukryj(JK_Progres)

    End Sub

    Private Sub TreeView_Grupy_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TreeView_Grupy.BeforeSelect
        ' Leaving a group with unsaved edits offers to save first. The button is disabled whatever
        ' the answer, because the next load replaces the grid data and rejected edits would
        ' otherwise be offered again.
        If Button_Zapisz.Enabled = True Then
            If Komunikat("Czerwone", "ICO_Pytanie", "Uwaga", "Istnieją nie zapisane dane!||Czy zapisać zmiany?", "Tak", "ICO_Zapisz", "Nie", "ICO_Zamknij") = Windows.Forms.DialogResult.OK Then
                Zapisz_zmiany()
            End If
            Button_Zapisz.Enabled = False
        End If
    End Sub

    Private Sub Form_Towary_Inf_Dodatkowe_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown


        JK_Progres_Pokaz(Me, JK_Progres)

        Wypelnij_TreeView_Danymi(Me.TreeView_Grupy)

        JK_Progres_Ukryj(JK_Progres)

    End Sub

    Private Sub DGV_Glowny_CellParsing(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.DataGridViewCellParsingEventArgs) Handles DGV_Glowny.CellParsing

        ' CellParsing fires when an edited value is committed. The row is marked for saving and
        ' given the save icon before the value is checked.
        Button_Zapisz.Enabled = True
        DGV_Glowny.Rows(e.RowIndex).Tag = True
        DGV_Glowny.Rows(e.RowIndex).Cells("Pozycje_ICO").Value = My.Resources.ZAPISZ_OK_16x16


        ' Only Double columns are checked. The warning does not stop parsing, so the grid's own
        ' conversion may still fail.
        If Not IsNumeric(e.Value) And e.DesiredType.Name = "Double" Then
            Komunikat("Czerwone", "ICO_Uwaga", "Błąd", "Wprowadzono niedozwolone znaki!", "", "", "", "ICO_OK")
        End If

    End Sub

    ''' <summary>
    ''' Having a handler at all keeps the grid from showing its default error dialog when a value
    ''' cannot be converted.
    ''' </summary>
    Private Sub DGV_Glowny_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DGV_Glowny.DataError

    End Sub

    Private Sub Button_Zapisz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Zapisz.Click
        Zapisz_zmiany()
        ' Disabling the button means closing or switching groups no longer asks to save.
        Button_Zapisz.Enabled = False
    End Sub

    ' Writes every row marked as edited to CDN.Towary_JK under its product code: the product's row
    ' is updated, or inserted when it has none yet.
    Sub Zapisz_zmiany()
        ' One list drives both statements, so each name must be both a table column and a column
        ' selected in Wczytaj_Dane.
        Dim pola() As String = {"GW", "NW", "KARTON_ILOSC_DUZY", "KARTON_ILOSC_MALY", "ROZMIAR", "OBJ_POD_BIUSTEM", "PLEC", _
                                "DZIANINA", "KRAJ_POCHODZENIA", "SKLAD_DZIANINY", "OPAK_JEDNOSTKOWE", "KARTON_H", "KARTON_W", _
                                "KARTON_D", "KARTON_OBJ_M3", "KARTON_TARA", "OPIS_NALEPKA"}
        ' Gives "UPDATE CDN.Towary_JK SET GW = @GW, NW = @NW, ... WHERE KOD_TOWARU = @KOD_TOWARU".
        Dim zmien As String = "UPDATE CDN.Towary_JK SET " & String.Join(", ", pola.Select(Function(pole) pole & " = @" & pole)) & _
                              " WHERE KOD_TOWARU = @KOD_TOWARU"
        ' Gives "INSERT INTO CDN.Towary_JK (KOD_TOWARU, GW, NW, ...) VALUES (@KOD_TOWARU, @GW,
        ' @NW, ...)".
        Dim dodaj As String = "INSERT INTO CDN.Towary_JK (KOD_TOWARU, " & String.Join(", ", pola) & _
                              ") VALUES (@KOD_TOWARU, @" & String.Join(", @", pola) & ")"
        Using con As Npgsql.NpgsqlConnection = JK_Polaczenie()
            For Each wiersz As DataGridViewRow In DGV_Glowny.Rows
                If wiersz.Tag = True Then
                    Dim dane As DataRowView = wiersz.DataBoundItem
                    Using polecenie As New Npgsql.NpgsqlCommand(zmien, con)
                        polecenie.Parameters.AddWithValue("KOD_TOWARU", dane("twr_kod"))
                        For Each pole As String In pola
                            polecenie.Parameters.AddWithValue(pole, dane(pole))
                        Next
                        ' Zero affected rows means the product has no row yet. The same command
                        ' and parameters are reused with the INSERT text.
                        If polecenie.ExecuteNonQuery() = 0 Then
                            polecenie.CommandText = dodaj
                            polecenie.ExecuteNonQuery()
                        End If
                    End Using
                End If
            Next
        End Using
    End Sub

    Private Sub Button_Odswiez_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Odswiez.Click
        JK_Progres_Pokaz(Me, JK_Progres)
        ' The nodes are cleared first so that refilling does not duplicate the groups.
        TreeView_Grupy.Nodes.Clear()
        Wypelnij_TreeView_Danymi(Me.TreeView_Grupy)
        JK_Progres_Ukryj(JK_Progres)
    End Sub

    Private Sub Button_Importuj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Importuj.Click


    End Sub

End Class
