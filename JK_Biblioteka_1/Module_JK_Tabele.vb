Imports Npgsql
Imports JK_Biblioteka_1.Form_Komunikat_Module

Public Module Module_JK_Tabele

    ' A new open connection to the database that the setting JK_Baza of the program's config names.
    Public Function JK_Polaczenie() As NpgsqlConnection
        Dim con As New NpgsqlConnection(System.Configuration.ConfigurationManager.ConnectionStrings("JK_Baza").ConnectionString)
        con.Open()
        Return con
    End Function

    ' Tries the connection: Tag of the form is True when it works, else the user is told and Tag is False.
    Public Sub Ustal_Connection(ByVal form As System.Windows.Forms.Form)
        Try
            JK_Polaczenie().Dispose()
            form.Tag = True
        Catch ex As Exception
            Komunikat("Czerwone", "ICO_Uwaga", "Błąd", "Brak połączenia z bazą danych!||" & ex.Message, "", "", "OK", "ICO_OK")
            form.Tag = False
        End Try
    End Sub

    ' SELECT [DISTINCT] kolumny FROM zrodlo [WHERE warunek] [ORDER BY kolejnosc] into a table.
    Public Function Tabela_Select(ByVal kolumny As String, ByVal zrodlo As String, ByVal warunek As String, _
                                  ByVal kolejnosc As String, ByVal bez_powtorzen As Boolean) As DataTable
        Dim sql As String = "SELECT " & If(bez_powtorzen, "DISTINCT ", "") & kolumny & " FROM " & zrodlo
        If warunek <> "" Then sql = sql & " WHERE " & warunek
        If kolejnosc <> "" Then sql = sql & " ORDER BY " & kolejnosc
        Dim tabela As New DataTable
        Using con As NpgsqlConnection = JK_Polaczenie(), adapter As New NpgsqlDataAdapter(sql, con)
            adapter.Fill(tabela)
        End Using
        Return tabela
    End Function

    ' Fills the tree with the ERP's product groups, each under its parent group; a node's Name is
    ' the group number and its Text the group code.
    Public Sub Wypelnij_TreeView_Danymi(ByVal tree As System.Windows.Forms.TreeView)
        Dim grupy As DataTable = Tabela_Select("TwG_GIDNumer, TwG_GrONumer, TwG_Kod", "CDN.TwrGrupy", "", "TwG_Kod", False)
        Dim wezly As New Dictionary(Of String, System.Windows.Forms.TreeNode)
        For Each grupa As DataRow In grupy.Rows
            wezly(grupa("twg_gidnumer").ToString) = New System.Windows.Forms.TreeNode(grupa("twg_kod").ToString) With {.Name = grupa("twg_gidnumer").ToString}
        Next
        For Each grupa As DataRow In grupy.Rows
            Dim rodzic As String = grupa("twg_gronumer").ToString
            Dim wezel As System.Windows.Forms.TreeNode = wezly(grupa("twg_gidnumer").ToString)
            If wezly.ContainsKey(rodzic) AndAlso rodzic <> wezel.Name Then
                wezly(rodzic).Nodes.Add(wezel)
            Else
                tree.Nodes.Add(wezel)
            End If
        Next
    End Sub

End Module
