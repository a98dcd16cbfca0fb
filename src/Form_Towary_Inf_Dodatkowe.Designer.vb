<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Towary_Inf_Dodatkowe
    Inherits JK_Biblioteka_1.Form_Pusta

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Towary_Inf_Dodatkowe))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.TreeView_Grupy = New System.Windows.Forms.TreeView
        Me.DGV_Glowny = New System.Windows.Forms.DataGridView
        Me.Pozycje_ICO = New System.Windows.Forms.DataGridViewImageColumn
        Me.DGV_Glowny_Kod = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_Glowny_Nazwa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_Glowny_GW = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_Glowny_NW = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_Glowny_KID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_Glowny_KIM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_Glowny_Rozmiar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_Glowny_Objetosc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_Glowny_Plec = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_Glowny_Dzianina = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_Glowny_Kraj = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_Glowny_Sklad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_Glowny_OPK_J = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_Glowny_KH = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_Glowny_KW = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_Glowny_KD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_Glowny_M3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_Glowny_KT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_Glowny_Opis_Nalepka = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button_Zamknij = New System.Windows.Forms.Button
        Me.Button_Zapisz = New System.Windows.Forms.Button
        Me.Button_Odswiez = New System.Windows.Forms.Button
        Me.Button_Importuj = New System.Windows.Forms.Button
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DGV_Glowny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Form_Opcje
        '
        Me._Form_Opcje.Location = New System.Drawing.Point(44, 58)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.88479!))
        Me.TableLayoutPanel1.Controls.Add(Me.SplitContainer1, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 9)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(871, 402)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(6, 6)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView_Grupy)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DGV_Glowny)
        Me.SplitContainer1.Size = New System.Drawing.Size(859, 390)
        Me.SplitContainer1.SplitterDistance = 169
        Me.SplitContainer1.SplitterWidth = 6
        Me.SplitContainer1.TabIndex = 0
        '
        'TreeView_Grupy
        '
        Me.TreeView_Grupy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView_Grupy.HideSelection = False
        Me.TreeView_Grupy.Location = New System.Drawing.Point(0, 0)
        Me.TreeView_Grupy.Margin = New System.Windows.Forms.Padding(4)
        Me.TreeView_Grupy.Name = "TreeView_Grupy"
        Me.TreeView_Grupy.Size = New System.Drawing.Size(165, 386)
        Me.TreeView_Grupy.TabIndex = 0
        '
        'DGV_Glowny
        '
        Me.DGV_Glowny.AccessibleName = ""
        Me.DGV_Glowny.AllowUserToAddRows = False
        Me.DGV_Glowny.AllowUserToDeleteRows = False
        Me.DGV_Glowny.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.DGV_Glowny.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DGV_Glowny.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Orange
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Glowny.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV_Glowny.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Glowny.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Pozycje_ICO, Me.DGV_Glowny_Kod, Me.DGV_Glowny_Nazwa, Me.DGV_Glowny_GW, Me.DGV_Glowny_NW, Me.DGV_Glowny_KID, Me.DGV_Glowny_KIM, Me.DGV_Glowny_Rozmiar, Me.DGV_Glowny_Objetosc, Me.DGV_Glowny_Plec, Me.DGV_Glowny_Dzianina, Me.DGV_Glowny_Kraj, Me.DGV_Glowny_Sklad, Me.DGV_Glowny_OPK_J, Me.DGV_Glowny_KH, Me.DGV_Glowny_KW, Me.DGV_Glowny_KD, Me.DGV_Glowny_M3, Me.DGV_Glowny_KT, Me.DGV_Glowny_Opis_Nalepka})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Glowny.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGV_Glowny.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV_Glowny.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DGV_Glowny.EnableHeadersVisualStyles = False
        Me.DGV_Glowny.GridColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV_Glowny.Location = New System.Drawing.Point(0, 0)
        Me.DGV_Glowny.Margin = New System.Windows.Forms.Padding(4)
        Me.DGV_Glowny.MultiSelect = False
        Me.DGV_Glowny.Name = "DGV_Glowny"
        Me.DGV_Glowny.RowHeadersVisible = False
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Glowny.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGV_Glowny.RowTemplate.Height = 18
        Me.DGV_Glowny.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DGV_Glowny.Size = New System.Drawing.Size(680, 386)
        Me.DGV_Glowny.TabIndex = 84
        '
        'Pozycje_ICO
        '
        Me.Pozycje_ICO.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCellsExceptHeader
        Me.Pozycje_ICO.Frozen = True
        Me.Pozycje_ICO.HeaderText = " "
        Me.Pozycje_ICO.Image = Global.JK_Towary_Inf_Dodatkowe.My.Resources.Resources.PUSTE_ICO_16x16
        Me.Pozycje_ICO.Name = "Pozycje_ICO"
        Me.Pozycje_ICO.ReadOnly = True
        Me.Pozycje_ICO.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Pozycje_ICO.Width = 5
        '
        'DGV_Glowny_Kod
        '
        Me.DGV_Glowny_Kod.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGV_Glowny_Kod.DataPropertyName = "twr_kod"
        Me.DGV_Glowny_Kod.HeaderText = "Kod"
        Me.DGV_Glowny_Kod.Name = "DGV_Glowny_Kod"
        Me.DGV_Glowny_Kod.ReadOnly = True
        Me.DGV_Glowny_Kod.Width = 53
        '
        'DGV_Glowny_Nazwa
        '
        Me.DGV_Glowny_Nazwa.DataPropertyName = "twr_nazwa"
        Me.DGV_Glowny_Nazwa.HeaderText = "Nazwa"
        Me.DGV_Glowny_Nazwa.Name = "DGV_Glowny_Nazwa"
        Me.DGV_Glowny_Nazwa.ReadOnly = True
        Me.DGV_Glowny_Nazwa.Width = 50
        '
        'DGV_Glowny_GW
        '
        Me.DGV_Glowny_GW.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DGV_Glowny_GW.DataPropertyName = "gw"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DGV_Glowny_GW.DefaultCellStyle = DataGridViewCellStyle4
        Me.DGV_Glowny_GW.HeaderText = "G.W."
        Me.DGV_Glowny_GW.Name = "DGV_Glowny_GW"
        Me.DGV_Glowny_GW.Width = 40
        '
        'DGV_Glowny_NW
        '
        Me.DGV_Glowny_NW.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DGV_Glowny_NW.DataPropertyName = "nw"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DGV_Glowny_NW.DefaultCellStyle = DataGridViewCellStyle5
        Me.DGV_Glowny_NW.HeaderText = "N.W."
        Me.DGV_Glowny_NW.Name = "DGV_Glowny_NW"
        Me.DGV_Glowny_NW.Width = 40
        '
        'DGV_Glowny_KID
        '
        Me.DGV_Glowny_KID.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DGV_Glowny_KID.DataPropertyName = "karton_ilosc_duzy"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N0"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DGV_Glowny_KID.DefaultCellStyle = DataGridViewCellStyle6
        Me.DGV_Glowny_KID.HeaderText = "Kart. duzy"
        Me.DGV_Glowny_KID.Name = "DGV_Glowny_KID"
        Me.DGV_Glowny_KID.Width = 40
        '
        'DGV_Glowny_KIM
        '
        Me.DGV_Glowny_KIM.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DGV_Glowny_KIM.DataPropertyName = "karton_ilosc_maly"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N0"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DGV_Glowny_KIM.DefaultCellStyle = DataGridViewCellStyle7
        Me.DGV_Glowny_KIM.HeaderText = "Kart. maly"
        Me.DGV_Glowny_KIM.Name = "DGV_Glowny_KIM"
        Me.DGV_Glowny_KIM.Width = 40
        '
        'DGV_Glowny_Rozmiar
        '
        Me.DGV_Glowny_Rozmiar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGV_Glowny_Rozmiar.DataPropertyName = "rozmiar"
        DataGridViewCellStyle8.Format = "@"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DGV_Glowny_Rozmiar.DefaultCellStyle = DataGridViewCellStyle8
        Me.DGV_Glowny_Rozmiar.HeaderText = "Rozmiar"
        Me.DGV_Glowny_Rozmiar.Name = "DGV_Glowny_Rozmiar"
        Me.DGV_Glowny_Rozmiar.Width = 76
        '
        'DGV_Glowny_Objetosc
        '
        Me.DGV_Glowny_Objetosc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGV_Glowny_Objetosc.DataPropertyName = "OBJ_POD_BIUSTEM"
        DataGridViewCellStyle9.Format = "@"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.DGV_Glowny_Objetosc.DefaultCellStyle = DataGridViewCellStyle9
        Me.DGV_Glowny_Objetosc.HeaderText = "Objętość"
        Me.DGV_Glowny_Objetosc.Name = "DGV_Glowny_Objetosc"
        Me.DGV_Glowny_Objetosc.Width = 81
        '
        'DGV_Glowny_Plec
        '
        Me.DGV_Glowny_Plec.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGV_Glowny_Plec.DataPropertyName = "plec"
        DataGridViewCellStyle10.Format = "@"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DGV_Glowny_Plec.DefaultCellStyle = DataGridViewCellStyle10
        Me.DGV_Glowny_Plec.HeaderText = "Płeć"
        Me.DGV_Glowny_Plec.Name = "DGV_Glowny_Plec"
        Me.DGV_Glowny_Plec.Width = 58
        '
        'DGV_Glowny_Dzianina
        '
        Me.DGV_Glowny_Dzianina.DataPropertyName = "dzianina"
        DataGridViewCellStyle11.Format = "@"
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Glowny_Dzianina.DefaultCellStyle = DataGridViewCellStyle11
        Me.DGV_Glowny_Dzianina.HeaderText = "Dzianina"
        Me.DGV_Glowny_Dzianina.Name = "DGV_Glowny_Dzianina"
        Me.DGV_Glowny_Dzianina.Width = 150
        '
        'DGV_Glowny_Kraj
        '
        Me.DGV_Glowny_Kraj.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DGV_Glowny_Kraj.DataPropertyName = "kraj_pochodzenia"
        DataGridViewCellStyle12.Format = "@"
        Me.DGV_Glowny_Kraj.DefaultCellStyle = DataGridViewCellStyle12
        Me.DGV_Glowny_Kraj.HeaderText = "Kraj"
        Me.DGV_Glowny_Kraj.Name = "DGV_Glowny_Kraj"
        Me.DGV_Glowny_Kraj.Width = 53
        '
        'DGV_Glowny_Sklad
        '
        Me.DGV_Glowny_Sklad.DataPropertyName = "sklad_dzianiny"
        DataGridViewCellStyle13.Format = "@"
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Glowny_Sklad.DefaultCellStyle = DataGridViewCellStyle13
        Me.DGV_Glowny_Sklad.HeaderText = "Skład"
        Me.DGV_Glowny_Sklad.Name = "DGV_Glowny_Sklad"
        Me.DGV_Glowny_Sklad.Width = 150
        '
        'DGV_Glowny_OPK_J
        '
        Me.DGV_Glowny_OPK_J.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DGV_Glowny_OPK_J.DataPropertyName = "opak_jednostkowe"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N0"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.DGV_Glowny_OPK_J.DefaultCellStyle = DataGridViewCellStyle14
        Me.DGV_Glowny_OPK_J.HeaderText = "Opak. jed."
        Me.DGV_Glowny_OPK_J.Name = "DGV_Glowny_OPK_J"
        Me.DGV_Glowny_OPK_J.Width = 40
        '
        'DGV_Glowny_KH
        '
        Me.DGV_Glowny_KH.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DGV_Glowny_KH.DataPropertyName = "karton_h"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.DGV_Glowny_KH.DefaultCellStyle = DataGridViewCellStyle15
        Me.DGV_Glowny_KH.HeaderText = "wymiar kart.H"
        Me.DGV_Glowny_KH.Name = "DGV_Glowny_KH"
        Me.DGV_Glowny_KH.Width = 50
        '
        'DGV_Glowny_KW
        '
        Me.DGV_Glowny_KW.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DGV_Glowny_KW.DataPropertyName = "karton_w"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.DGV_Glowny_KW.DefaultCellStyle = DataGridViewCellStyle16
        Me.DGV_Glowny_KW.HeaderText = "wymiar kart.W"
        Me.DGV_Glowny_KW.Name = "DGV_Glowny_KW"
        Me.DGV_Glowny_KW.Width = 50
        '
        'DGV_Glowny_KD
        '
        Me.DGV_Glowny_KD.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DGV_Glowny_KD.DataPropertyName = "karton_d"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.DGV_Glowny_KD.DefaultCellStyle = DataGridViewCellStyle17
        Me.DGV_Glowny_KD.HeaderText = "wymiar kart.D"
        Me.DGV_Glowny_KD.Name = "DGV_Glowny_KD"
        Me.DGV_Glowny_KD.Width = 50
        '
        'DGV_Glowny_M3
        '
        Me.DGV_Glowny_M3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DGV_Glowny_M3.DataPropertyName = "karton_obj_m3"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "N4"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.DGV_Glowny_M3.DefaultCellStyle = DataGridViewCellStyle18
        Me.DGV_Glowny_M3.HeaderText = "K.m3"
        Me.DGV_Glowny_M3.Name = "DGV_Glowny_M3"
        Me.DGV_Glowny_M3.Width = 40
        '
        'DGV_Glowny_KT
        '
        Me.DGV_Glowny_KT.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DGV_Glowny_KT.DataPropertyName = "karton_tara"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = Nothing
        Me.DGV_Glowny_KT.DefaultCellStyle = DataGridViewCellStyle19
        Me.DGV_Glowny_KT.HeaderText = "K.tara"
        Me.DGV_Glowny_KT.Name = "DGV_Glowny_KT"
        Me.DGV_Glowny_KT.Width = 45
        '
        'DGV_Glowny_Opis_Nalepka
        '
        Me.DGV_Glowny_Opis_Nalepka.DataPropertyName = "Opis_Nalepka"
        Me.DGV_Glowny_Opis_Nalepka.HeaderText = "Opis Nalepka"
        Me.DGV_Glowny_Opis_Nalepka.Name = "DGV_Glowny_Opis_Nalepka"
        '
        'Button_Zamknij
        '
        Me.Button_Zamknij.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Zamknij.BackgroundImage = CType(resources.GetObject("Button_Zamknij.BackgroundImage"), System.Drawing.Image)
        Me.Button_Zamknij.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Zamknij.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button_Zamknij.Image = CType(resources.GetObject("Button_Zamknij.Image"), System.Drawing.Image)
        Me.Button_Zamknij.Location = New System.Drawing.Point(842, 416)
        Me.Button_Zamknij.Name = "Button_Zamknij"
        Me.Button_Zamknij.Size = New System.Drawing.Size(37, 37)
        Me.Button_Zamknij.TabIndex = 119
        Me.Button_Zamknij.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Zamknij.UseVisualStyleBackColor = True
        '
        'Button_Zapisz
        '
        Me.Button_Zapisz.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Zapisz.BackgroundImage = CType(resources.GetObject("Button_Zapisz.BackgroundImage"), System.Drawing.Image)
        Me.Button_Zapisz.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Zapisz.Enabled = False
        Me.Button_Zapisz.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button_Zapisz.Image = CType(resources.GetObject("Button_Zapisz.Image"), System.Drawing.Image)
        Me.Button_Zapisz.Location = New System.Drawing.Point(799, 416)
        Me.Button_Zapisz.Name = "Button_Zapisz"
        Me.Button_Zapisz.Size = New System.Drawing.Size(37, 37)
        Me.Button_Zapisz.TabIndex = 121
        Me.Button_Zapisz.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Zapisz.UseVisualStyleBackColor = True
        '
        'Button_Odswiez
        '
        Me.Button_Odswiez.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Odswiez.BackgroundImage = CType(resources.GetObject("Button_Odswiez.BackgroundImage"), System.Drawing.Image)
        Me.Button_Odswiez.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Odswiez.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button_Odswiez.Image = CType(resources.GetObject("Button_Odswiez.Image"), System.Drawing.Image)
        Me.Button_Odswiez.Location = New System.Drawing.Point(756, 416)
        Me.Button_Odswiez.Name = "Button_Odswiez"
        Me.Button_Odswiez.Size = New System.Drawing.Size(37, 37)
        Me.Button_Odswiez.TabIndex = 122
        Me.Button_Odswiez.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Odswiez.UseVisualStyleBackColor = True
        '
        'Button_Importuj
        '
        Me.Button_Importuj.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Importuj.BackgroundImage = CType(resources.GetObject("Button_Importuj.BackgroundImage"), System.Drawing.Image)
        Me.Button_Importuj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Importuj.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button_Importuj.Image = CType(resources.GetObject("Button_Importuj.Image"), System.Drawing.Image)
        Me.Button_Importuj.Location = New System.Drawing.Point(713, 416)
        Me.Button_Importuj.Name = "Button_Importuj"
        Me.Button_Importuj.Size = New System.Drawing.Size(37, 37)
        Me.Button_Importuj.TabIndex = 123
        Me.Button_Importuj.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Importuj.UseVisualStyleBackColor = True
        Me.Button_Importuj.Visible = False
        '
        'Form_Towary_Inf_Dodatkowe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(888, 485)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Button_Importuj)
        Me.Controls.Add(Me.Button_Odswiez)
        Me.Controls.Add(Me.Button_Zapisz)
        Me.Controls.Add(Me.Button_Zamknij)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_Towary_Inf_Dodatkowe"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Towary - informacje dodatkowe"
        Me.Controls.SetChildIndex(Me.Button_Zamknij, 0)
        Me.Controls.SetChildIndex(Me.Button_Zapisz, 0)
        Me.Controls.SetChildIndex(Me.Button_Odswiez, 0)
        Me.Controls.SetChildIndex(Me.Button_Importuj, 0)
        Me.Controls.SetChildIndex(Me.TableLayoutPanel1, 0)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DGV_Glowny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents Button_Zamknij As System.Windows.Forms.Button
    Public WithEvents Button_Zapisz As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TreeView_Grupy As System.Windows.Forms.TreeView
    Public WithEvents DGV_Glowny As System.Windows.Forms.DataGridView
    Public WithEvents Button_Odswiez As System.Windows.Forms.Button
    Public WithEvents Button_Importuj As System.Windows.Forms.Button
    Friend WithEvents Pozycje_ICO As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DGV_Glowny_Kod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Glowny_Nazwa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Glowny_GW As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Glowny_NW As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Glowny_KID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Glowny_KIM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Glowny_Rozmiar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Glowny_Objetosc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Glowny_Plec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Glowny_Dzianina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Glowny_Kraj As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Glowny_Sklad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Glowny_OPK_J As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Glowny_KH As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Glowny_KW As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Glowny_KD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Glowny_M3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Glowny_KT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_Glowny_Opis_Nalepka As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
