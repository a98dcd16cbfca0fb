Public Module JK_Funkcje_Graficzne

    ' Every button of the form turns Flat while the pointer is over it, which shows the border colour
    ' its FlatAppearance holds, and gets its own style back when the pointer leaves.
    Public Sub JK_Dodaj_Handler_MouseEnter_Leave(ByVal kontrolka As Control)
        For Each dziecko As Control In kontrolka.Controls
            If TypeOf dziecko Is Button Then
                Dim przycisk As Button = CType(dziecko, Button)
                Dim styl As FlatStyle = przycisk.FlatStyle
                AddHandler przycisk.MouseEnter, Sub() przycisk.FlatStyle = FlatStyle.Flat
                AddHandler przycisk.MouseLeave, Sub() przycisk.FlatStyle = styl
            End If
            JK_Dodaj_Handler_MouseEnter_Leave(dziecko)
        Next
    End Sub

End Module
