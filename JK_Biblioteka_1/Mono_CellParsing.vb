' Not the maker's code: an adaptation to Mono, whose DataGridView never raises CellParsing (it takes
' the edited text, then raises DataError when that fails or CellValidating when it works) and gives
' bound cells the ValueType Object. For the grids of a form running on Mono, this raises CellParsing
' at those two points with the bound property's type, as .NET does when the user commits an edit.
Friend Module Mono_CellParsing

    Friend Sub Dodaj_Do_Siatek(ByVal kontrolka As Control)
        For Each dziecko As Control In kontrolka.Controls
            If TypeOf dziecko Is DataGridView Then
                Dim siatka As DataGridView = CType(dziecko, DataGridView)
                AddHandler siatka.CellValidating, Sub() Zglos(siatka)
                AddHandler siatka.DataError, Sub(s, e) If (e.Context And DataGridViewDataErrorContexts.Commit) <> 0 Then Zglos(siatka)
            End If
            Dodaj_Do_Siatek(dziecko)
        Next
    End Sub

    ' Only an edit that changed the cell's text counts, as on .NET (EditOnEnter puts every cell
    ' entered into edit mode).
    Private Sub Zglos(ByVal siatka As DataGridView)
        Dim komorka As DataGridViewCell = siatka.CurrentCell
        If Not komorka.IsInEditMode OrElse CStr(komorka.EditedFormattedValue) = CStr(komorka.FormattedValue) Then Return
        Dim typ As Type = komorka.ValueType
        Dim dane As Object = siatka.Rows(komorka.RowIndex).DataBoundItem
        If dane IsNot Nothing Then typ = System.ComponentModel.TypeDescriptor.GetProperties(dane).Find(komorka.OwningColumn.DataPropertyName, True).PropertyType
        Dim e As New DataGridViewCellParsingEventArgs(komorka.RowIndex, komorka.ColumnIndex, komorka.EditedFormattedValue, _
                                                      typ, komorka.InheritedStyle)
        GetType(DataGridView).GetMethod("OnCellParsing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(siatka, {e})
    End Sub

End Module
