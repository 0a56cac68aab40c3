<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrehled
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Dim dataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrehled))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbObdobi = New System.Windows.Forms.ComboBox()
        Me.cmbDen = New System.Windows.Forms.ComboBox()
        Me.btnDenniTisk = New System.Windows.Forms.Button()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.grdPodani = New EvlaRex.clsDataGrid()
        Me.typ_podani = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PoradcisDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DattrzbyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CelktrzbaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DatodeslaniDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DatprijetiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.img_Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colStatus = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DtsPodaniBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dtsPodani = New EvlaRex.dtsEET()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtID_Provoz = New EvlaRex.MyTextBox()
        Me.lblID_pokl = New System.Windows.Forms.Label()
        Me.txtID_Pokl = New EvlaRex.MyTextBox()
        Me.lblDic_popl = New System.Windows.Forms.Label()
        Me.txtDic_popl = New EvlaRex.MyTextBox()
        Me.lblZakl_nepodl_dph = New System.Windows.Forms.Label()
        Me.txtZakl_nepodl_dph = New EvlaRex.NumericBox()
        Me.lblS_Dani1 = New System.Windows.Forms.Label()
        Me.txtZaklad_Dane1 = New EvlaRex.NumericBox()
        Me.lblS_Dani2 = New System.Windows.Forms.Label()
        Me.txtZaklad_Dane2 = New EvlaRex.NumericBox()
        Me.lblS_Dani3 = New System.Windows.Forms.Label()
        Me.txtZaklad_Dane3 = New EvlaRex.NumericBox()
        Me.lblCest_Sluz = New System.Windows.Forms.Label()
        Me.txtCest_Sluz = New EvlaRex.NumericBox()
        Me.lblPouzit_zboz1 = New System.Windows.Forms.Label()
        Me.txtPouzit_zaklad1 = New EvlaRex.NumericBox()
        Me.lblPouzit_zboz2 = New System.Windows.Forms.Label()
        Me.txtPouzit_zaklad2 = New EvlaRex.NumericBox()
        Me.lblPouzit_zboz3 = New System.Windows.Forms.Label()
        Me.txtPouzit_zaklad3 = New EvlaRex.NumericBox()
        Me.lblUrceno_cerp_zuct = New System.Windows.Forms.Label()
        Me.txtUrceno_cerp_zuct = New EvlaRex.NumericBox()
        Me.lblCerp_zuct = New System.Windows.Forms.Label()
        Me.txtCerp_zuct = New EvlaRex.NumericBox()
        Me.lblID_Provoz = New System.Windows.Forms.Label()
        Me.txtDan_Dane1 = New EvlaRex.NumericBox()
        Me.txtDan_Dane2 = New EvlaRex.NumericBox()
        Me.txtDan_Dane3 = New EvlaRex.NumericBox()
        Me.txtDic_poverujiciho = New EvlaRex.MyTextBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.lblPKP = New System.Windows.Forms.Label()
        Me.lblBKP = New System.Windows.Forms.Label()
        Me.txtBKP = New EvlaRex.MyTextBox()
        Me.lblFIK = New System.Windows.Forms.Label()
        Me.txtFIK = New EvlaRex.MyTextBox()
        Me.txtPKP = New EvlaRex.MyTextBox()
        Me.txtMessage = New EvlaRex.MyTextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.grdPodani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtsPodaniBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtsPodani, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1344, 716)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbObdobi, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbDen, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnDenniTisk, 4, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1344, 38)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 38)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Období účtenky"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(299, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(209, 38)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Den pořízení účtenky"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbObdobi
        '
        Me.cmbObdobi.FormattingEnabled = True
        Me.cmbObdobi.Location = New System.Drawing.Point(160, 3)
        Me.cmbObdobi.Name = "cmbObdobi"
        Me.cmbObdobi.Size = New System.Drawing.Size(132, 28)
        Me.cmbObdobi.Sorted = True
        Me.cmbObdobi.TabIndex = 1
        '
        'cmbDen
        '
        Me.cmbDen.FormattingEnabled = True
        Me.cmbDen.Location = New System.Drawing.Point(515, 3)
        Me.cmbDen.Name = "cmbDen"
        Me.cmbDen.Size = New System.Drawing.Size(76, 28)
        Me.cmbDen.Sorted = True
        Me.cmbDen.TabIndex = 3
        '
        'btnDenniTisk
        '
        Me.btnDenniTisk.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDenniTisk.AutoSize = True
        Me.btnDenniTisk.Enabled = False
        Me.btnDenniTisk.Location = New System.Drawing.Point(1112, 3)
        Me.btnDenniTisk.Name = "btnDenniTisk"
        Me.btnDenniTisk.Size = New System.Drawing.Size(229, 32)
        Me.btnDenniTisk.TabIndex = 4
        Me.btnDenniTisk.Text = "Tisk denního přehledu"
        Me.btnDenniTisk.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.10226!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.89774!))
        Me.TableLayoutPanel3.Controls.Add(Me.grdPodani, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel5, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 38)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1344, 678)
        Me.TableLayoutPanel3.TabIndex = 2
        '
        'grdPodani
        '
        Me.grdPodani.AllowUserToAddRows = False
        Me.grdPodani.AllowUserToDeleteRows = False
        Me.grdPodani.AllowUserToResizeRows = False
        Me.grdPodani.AutoGenerateColumns = False
        Me.grdPodani.BackgroundColor = System.Drawing.SystemColors.Control
        Me.grdPodani.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdPodani.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.typ_podani, Me.PoradcisDataGridViewTextBoxColumn, Me.DattrzbyDataGridViewTextBoxColumn, Me.CelktrzbaDataGridViewTextBoxColumn, Me.DatodeslaniDataGridViewTextBoxColumn, Me.DatprijetiDataGridViewTextBoxColumn, Me.img_Status, Me.colStatus})
        Me.grdPodani.DataSource = Me.DtsPodaniBindingSource
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Courier New", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdPodani.DefaultCellStyle = DataGridViewCellStyle1
        Me.grdPodani.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPodani.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdPodani.Location = New System.Drawing.Point(3, 3)
        Me.grdPodani.MultiSelect = False
        Me.grdPodani.Name = "grdPodani"
        Me.grdPodani.ReadOnly = True
        Me.grdPodani.RowHeadersVisible = False
        Me.grdPodani.RowTemplate.Height = 24
        Me.grdPodani.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grdPodani.Size = New System.Drawing.Size(653, 672)
        Me.grdPodani.TabIndex = 1
        '
        'typ_podani
        '
        Me.typ_podani.DataPropertyName = "typ_podani"
        Me.typ_podani.HeaderText = "Typ"
        Me.typ_podani.Name = "typ_podani"
        Me.typ_podani.ReadOnly = True
        Me.typ_podani.Width = 20
        '
        'PoradcisDataGridViewTextBoxColumn
        '
        Me.PoradcisDataGridViewTextBoxColumn.DataPropertyName = "porad_cis"
        Me.PoradcisDataGridViewTextBoxColumn.HeaderText = "Číslo EET účtenky"
        Me.PoradcisDataGridViewTextBoxColumn.Name = "PoradcisDataGridViewTextBoxColumn"
        Me.PoradcisDataGridViewTextBoxColumn.ReadOnly = True
        Me.PoradcisDataGridViewTextBoxColumn.Width = 200
        '
        'DattrzbyDataGridViewTextBoxColumn
        '
        Me.DattrzbyDataGridViewTextBoxColumn.DataPropertyName = "dat_trzby"
        DataGridViewCellStyle3.Format = "HH:mm:ss"
        Me.DattrzbyDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.DattrzbyDataGridViewTextBoxColumn.HeaderText = "Čas tržby"
        Me.DattrzbyDataGridViewTextBoxColumn.Name = "DattrzbyDataGridViewTextBoxColumn"
        Me.DattrzbyDataGridViewTextBoxColumn.ReadOnly = True
        Me.DattrzbyDataGridViewTextBoxColumn.Width = 90
        '
        'CelktrzbaDataGridViewTextBoxColumn
        '
        Me.CelktrzbaDataGridViewTextBoxColumn.DataPropertyName = "celk_trzba"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.CelktrzbaDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.CelktrzbaDataGridViewTextBoxColumn.HeaderText = "Celkem tržba"
        Me.CelktrzbaDataGridViewTextBoxColumn.Name = "CelktrzbaDataGridViewTextBoxColumn"
        Me.CelktrzbaDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DatodeslaniDataGridViewTextBoxColumn
        '
        Me.DatodeslaniDataGridViewTextBoxColumn.DataPropertyName = "dat_odeslani"
        DataGridViewCellStyle5.Format = "HH:mm:ss"
        Me.DatodeslaniDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.DatodeslaniDataGridViewTextBoxColumn.HeaderText = "Čas odeslání"
        Me.DatodeslaniDataGridViewTextBoxColumn.Name = "DatodeslaniDataGridViewTextBoxColumn"
        Me.DatodeslaniDataGridViewTextBoxColumn.ReadOnly = True
        Me.DatodeslaniDataGridViewTextBoxColumn.Width = 90
        '
        'DatprijetiDataGridViewTextBoxColumn
        '
        Me.DatprijetiDataGridViewTextBoxColumn.DataPropertyName = "dat_prijeti"
        DataGridViewCellStyle6.Format = "HH:mm:ss"
        Me.DatprijetiDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.DatprijetiDataGridViewTextBoxColumn.HeaderText = "Čas přijetí"
        Me.DatprijetiDataGridViewTextBoxColumn.Name = "DatprijetiDataGridViewTextBoxColumn"
        Me.DatprijetiDataGridViewTextBoxColumn.ReadOnly = True
        Me.DatprijetiDataGridViewTextBoxColumn.Width = 90
        '
        'img_Status
        '
        Me.img_Status.DataPropertyName = "img_Status"
        DataGridViewCellStyle7.Format = "HH:mm:ss"
        Me.img_Status.DefaultCellStyle = DataGridViewCellStyle7
        Me.img_Status.HeaderText = "img_Status"
        Me.img_Status.Name = "img_Status"
        Me.img_Status.ReadOnly = True
        Me.img_Status.Visible = False
        '
        'colStatus
        '
        Me.colStatus.HeaderText = ""
        Me.colStatus.Name = "colStatus"
        Me.colStatus.ReadOnly = True
        Me.colStatus.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colStatus.Width = 30
        '
        'DtsPodaniBindingSource
        '
        Me.DtsPodaniBindingSource.DataMember = "tblPodani"
        Me.DtsPodaniBindingSource.DataSource = Me.dtsPodani
        '
        'dtsPodani
        '
        Me.dtsPodani.DataSetName = "dtsEET"
        Me.dtsPodani.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel4, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel6, 0, 1)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(662, 3)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.20864!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 39.79136!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(679, 672)
        Me.TableLayoutPanel5.TabIndex = 3
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 270.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 217.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 186.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.txtID_Provoz, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblID_pokl, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.txtID_Pokl, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.lblDic_popl, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.txtDic_popl, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.lblZakl_nepodl_dph, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.txtZakl_nepodl_dph, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.lblS_Dani1, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.txtZaklad_Dane1, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.lblS_Dani2, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.txtZaklad_Dane2, 1, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.lblS_Dani3, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.txtZaklad_Dane3, 1, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.lblCest_Sluz, 0, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.txtCest_Sluz, 1, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.lblPouzit_zboz1, 0, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.txtPouzit_zaklad1, 1, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.lblPouzit_zboz2, 0, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.txtPouzit_zaklad2, 1, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.lblPouzit_zboz3, 0, 10)
        Me.TableLayoutPanel4.Controls.Add(Me.txtPouzit_zaklad3, 1, 10)
        Me.TableLayoutPanel4.Controls.Add(Me.lblUrceno_cerp_zuct, 0, 11)
        Me.TableLayoutPanel4.Controls.Add(Me.txtUrceno_cerp_zuct, 1, 11)
        Me.TableLayoutPanel4.Controls.Add(Me.lblCerp_zuct, 0, 12)
        Me.TableLayoutPanel4.Controls.Add(Me.txtCerp_zuct, 1, 12)
        Me.TableLayoutPanel4.Controls.Add(Me.lblID_Provoz, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.txtDan_Dane1, 2, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.txtDan_Dane2, 2, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.txtDan_Dane3, 2, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.txtDic_poverujiciho, 2, 2)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 13
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(673, 398)
        Me.TableLayoutPanel4.TabIndex = 2
        '
        'txtID_Provoz
        '
        Me.txtID_Provoz.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "id_provoz", True))
        Me.txtID_Provoz.Enabled = False
        Me.txtID_Provoz.Location = New System.Drawing.Point(273, 3)
        Me.txtID_Provoz.Name = "txtID_Provoz"
        Me.txtID_Provoz.Size = New System.Drawing.Size(72, 27)
        Me.txtID_Provoz.TabIndex = 14
        '
        'lblID_pokl
        '
        Me.lblID_pokl.AutoSize = True
        Me.lblID_pokl.Location = New System.Drawing.Point(4, 30)
        Me.lblID_pokl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblID_pokl.Name = "lblID_pokl"
        Me.lblID_pokl.Size = New System.Drawing.Size(119, 20)
        Me.lblID_pokl.TabIndex = 15
        Me.lblID_pokl.Text = "ID pokladny"
        '
        'txtID_Pokl
        '
        Me.txtID_Pokl.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "id_pokl", True))
        Me.txtID_Pokl.Enabled = False
        Me.txtID_Pokl.Location = New System.Drawing.Point(273, 33)
        Me.txtID_Pokl.Name = "txtID_Pokl"
        Me.txtID_Pokl.Size = New System.Drawing.Size(209, 27)
        Me.txtID_Pokl.TabIndex = 16
        '
        'lblDic_popl
        '
        Me.lblDic_popl.AutoSize = True
        Me.lblDic_popl.Location = New System.Drawing.Point(4, 60)
        Me.lblDic_popl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDic_popl.Name = "lblDic_popl"
        Me.lblDic_popl.Size = New System.Drawing.Size(39, 20)
        Me.lblDic_popl.TabIndex = 17
        Me.lblDic_popl.Text = "DIČ"
        '
        'txtDic_popl
        '
        Me.txtDic_popl.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "dic_popl", True))
        Me.txtDic_popl.Enabled = False
        Me.txtDic_popl.Location = New System.Drawing.Point(273, 63)
        Me.txtDic_popl.Name = "txtDic_popl"
        Me.txtDic_popl.Size = New System.Drawing.Size(140, 27)
        Me.txtDic_popl.TabIndex = 18
        '
        'lblZakl_nepodl_dph
        '
        Me.lblZakl_nepodl_dph.AutoSize = True
        Me.lblZakl_nepodl_dph.Location = New System.Drawing.Point(4, 90)
        Me.lblZakl_nepodl_dph.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblZakl_nepodl_dph.Name = "lblZakl_nepodl_dph"
        Me.lblZakl_nepodl_dph.Size = New System.Drawing.Size(89, 20)
        Me.lblZakl_nepodl_dph.TabIndex = 25
        Me.lblZakl_nepodl_dph.Text = "Bez daně"
        '
        'txtZakl_nepodl_dph
        '
        Me.txtZakl_nepodl_dph.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "zakl_nepodl_dph", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N2"))
        Me.txtZakl_nepodl_dph.DecimalDigits = 2
        Me.txtZakl_nepodl_dph.Enabled = False
        Me.txtZakl_nepodl_dph.Location = New System.Drawing.Point(274, 94)
        Me.txtZakl_nepodl_dph.Margin = New System.Windows.Forms.Padding(4)
        Me.txtZakl_nepodl_dph.MaxLength = 10
        Me.txtZakl_nepodl_dph.Name = "txtZakl_nepodl_dph"
        Me.txtZakl_nepodl_dph.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtZakl_nepodl_dph.Size = New System.Drawing.Size(124, 27)
        Me.txtZakl_nepodl_dph.TabIndex = 26
        Me.txtZakl_nepodl_dph.Text = "0,00"
        Me.txtZakl_nepodl_dph.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblS_Dani1
        '
        Me.lblS_Dani1.AutoSize = True
        Me.lblS_Dani1.Location = New System.Drawing.Point(3, 120)
        Me.lblS_Dani1.Name = "lblS_Dani1"
        Me.lblS_Dani1.Size = New System.Drawing.Size(239, 20)
        Me.lblS_Dani1.TabIndex = 27
        Me.lblS_Dani1.Text = "Celkem v základni sazbě"
        '
        'txtZaklad_Dane1
        '
        Me.txtZaklad_Dane1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "zakl_dan1", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N2"))
        Me.txtZaklad_Dane1.DecimalDigits = 2
        Me.txtZaklad_Dane1.Enabled = False
        Me.txtZaklad_Dane1.Location = New System.Drawing.Point(274, 124)
        Me.txtZaklad_Dane1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtZaklad_Dane1.MaxLength = 10
        Me.txtZaklad_Dane1.Name = "txtZaklad_Dane1"
        Me.txtZaklad_Dane1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtZaklad_Dane1.Size = New System.Drawing.Size(124, 27)
        Me.txtZaklad_Dane1.TabIndex = 28
        Me.txtZaklad_Dane1.Text = "0,00"
        Me.txtZaklad_Dane1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblS_Dani2
        '
        Me.lblS_Dani2.AutoSize = True
        Me.lblS_Dani2.Location = New System.Drawing.Point(3, 150)
        Me.lblS_Dani2.Name = "lblS_Dani2"
        Me.lblS_Dani2.Size = New System.Drawing.Size(259, 20)
        Me.lblS_Dani2.TabIndex = 29
        Me.lblS_Dani2.Text = "Celkem v 1. snížené sazbě"
        '
        'txtZaklad_Dane2
        '
        Me.txtZaklad_Dane2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "zakl_dan2", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N2"))
        Me.txtZaklad_Dane2.DecimalDigits = 2
        Me.txtZaklad_Dane2.Enabled = False
        Me.txtZaklad_Dane2.Location = New System.Drawing.Point(274, 154)
        Me.txtZaklad_Dane2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtZaklad_Dane2.MaxLength = 10
        Me.txtZaklad_Dane2.Name = "txtZaklad_Dane2"
        Me.txtZaklad_Dane2.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtZaklad_Dane2.Size = New System.Drawing.Size(124, 27)
        Me.txtZaklad_Dane2.TabIndex = 30
        Me.txtZaklad_Dane2.Text = "0,00"
        Me.txtZaklad_Dane2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblS_Dani3
        '
        Me.lblS_Dani3.AutoSize = True
        Me.lblS_Dani3.Location = New System.Drawing.Point(3, 180)
        Me.lblS_Dani3.Name = "lblS_Dani3"
        Me.lblS_Dani3.Size = New System.Drawing.Size(259, 20)
        Me.lblS_Dani3.TabIndex = 31
        Me.lblS_Dani3.Text = "Celkem v 2. snížené sazbě"
        '
        'txtZaklad_Dane3
        '
        Me.txtZaklad_Dane3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "zakl_dan3", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N2"))
        Me.txtZaklad_Dane3.DecimalDigits = 2
        Me.txtZaklad_Dane3.Enabled = False
        Me.txtZaklad_Dane3.Location = New System.Drawing.Point(274, 184)
        Me.txtZaklad_Dane3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtZaklad_Dane3.MaxLength = 10
        Me.txtZaklad_Dane3.Name = "txtZaklad_Dane3"
        Me.txtZaklad_Dane3.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtZaklad_Dane3.Size = New System.Drawing.Size(124, 27)
        Me.txtZaklad_Dane3.TabIndex = 32
        Me.txtZaklad_Dane3.Text = "0,00"
        Me.txtZaklad_Dane3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCest_Sluz
        '
        Me.lblCest_Sluz.AutoSize = True
        Me.lblCest_Sluz.Location = New System.Drawing.Point(3, 210)
        Me.lblCest_Sluz.Name = "lblCest_Sluz"
        Me.lblCest_Sluz.Size = New System.Drawing.Size(159, 20)
        Me.lblCest_Sluz.TabIndex = 33
        Me.lblCest_Sluz.Text = "Cestovní služba"
        '
        'txtCest_Sluz
        '
        Me.txtCest_Sluz.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "cest_sluzba", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N2"))
        Me.txtCest_Sluz.DecimalDigits = 2
        Me.txtCest_Sluz.Enabled = False
        Me.txtCest_Sluz.Location = New System.Drawing.Point(274, 214)
        Me.txtCest_Sluz.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCest_Sluz.MaxLength = 10
        Me.txtCest_Sluz.Name = "txtCest_Sluz"
        Me.txtCest_Sluz.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCest_Sluz.Size = New System.Drawing.Size(124, 27)
        Me.txtCest_Sluz.TabIndex = 34
        Me.txtCest_Sluz.Text = "0,00"
        Me.txtCest_Sluz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPouzit_zboz1
        '
        Me.lblPouzit_zboz1.AutoSize = True
        Me.lblPouzit_zboz1.Location = New System.Drawing.Point(3, 240)
        Me.lblPouzit_zboz1.Name = "lblPouzit_zboz1"
        Me.lblPouzit_zboz1.Size = New System.Drawing.Size(259, 20)
        Me.lblPouzit_zboz1.TabIndex = 35
        Me.lblPouzit_zboz1.Text = "Použ.zboží základní sazba"
        '
        'txtPouzit_zaklad1
        '
        Me.txtPouzit_zaklad1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "pouzit_zboz1", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N2"))
        Me.txtPouzit_zaklad1.DecimalDigits = 2
        Me.txtPouzit_zaklad1.Enabled = False
        Me.txtPouzit_zaklad1.Location = New System.Drawing.Point(274, 244)
        Me.txtPouzit_zaklad1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPouzit_zaklad1.MaxLength = 10
        Me.txtPouzit_zaklad1.Name = "txtPouzit_zaklad1"
        Me.txtPouzit_zaklad1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPouzit_zaklad1.Size = New System.Drawing.Size(124, 27)
        Me.txtPouzit_zaklad1.TabIndex = 36
        Me.txtPouzit_zaklad1.Text = "0,00"
        Me.txtPouzit_zaklad1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPouzit_zboz2
        '
        Me.lblPouzit_zboz2.AutoSize = True
        Me.lblPouzit_zboz2.Location = New System.Drawing.Point(3, 270)
        Me.lblPouzit_zboz2.Name = "lblPouzit_zboz2"
        Me.lblPouzit_zboz2.Size = New System.Drawing.Size(229, 30)
        Me.lblPouzit_zboz2.TabIndex = 37
        Me.lblPouzit_zboz2.Text = "Použ.zboží 1. snížená sazba"
        '
        'txtPouzit_zaklad2
        '
        Me.txtPouzit_zaklad2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "pouzit_zboz2", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N2"))
        Me.txtPouzit_zaklad2.DecimalDigits = 2
        Me.txtPouzit_zaklad2.Enabled = False
        Me.txtPouzit_zaklad2.Location = New System.Drawing.Point(274, 274)
        Me.txtPouzit_zaklad2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPouzit_zaklad2.MaxLength = 10
        Me.txtPouzit_zaklad2.Name = "txtPouzit_zaklad2"
        Me.txtPouzit_zaklad2.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPouzit_zaklad2.Size = New System.Drawing.Size(124, 27)
        Me.txtPouzit_zaklad2.TabIndex = 38
        Me.txtPouzit_zaklad2.Text = "0,00"
        Me.txtPouzit_zaklad2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPouzit_zboz3
        '
        Me.lblPouzit_zboz3.AutoSize = True
        Me.lblPouzit_zboz3.Location = New System.Drawing.Point(3, 300)
        Me.lblPouzit_zboz3.Name = "lblPouzit_zboz3"
        Me.lblPouzit_zboz3.Size = New System.Drawing.Size(229, 30)
        Me.lblPouzit_zboz3.TabIndex = 39
        Me.lblPouzit_zboz3.Text = "Použ.zboží 2. snížená sazba"
        '
        'txtPouzit_zaklad3
        '
        Me.txtPouzit_zaklad3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "pouzit_zboz3", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N2"))
        Me.txtPouzit_zaklad3.DecimalDigits = 2
        Me.txtPouzit_zaklad3.Enabled = False
        Me.txtPouzit_zaklad3.Location = New System.Drawing.Point(274, 304)
        Me.txtPouzit_zaklad3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPouzit_zaklad3.MaxLength = 10
        Me.txtPouzit_zaklad3.Name = "txtPouzit_zaklad3"
        Me.txtPouzit_zaklad3.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPouzit_zaklad3.Size = New System.Drawing.Size(124, 27)
        Me.txtPouzit_zaklad3.TabIndex = 40
        Me.txtPouzit_zaklad3.Text = "0,00"
        Me.txtPouzit_zaklad3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUrceno_cerp_zuct
        '
        Me.lblUrceno_cerp_zuct.AutoSize = True
        Me.lblUrceno_cerp_zuct.Location = New System.Drawing.Point(3, 330)
        Me.lblUrceno_cerp_zuct.Name = "lblUrceno_cerp_zuct"
        Me.lblUrceno_cerp_zuct.Size = New System.Drawing.Size(209, 30)
        Me.lblUrceno_cerp_zuct.TabIndex = 41
        Me.lblUrceno_cerp_zuct.Text = "Platby k následnému čerpání"
        '
        'txtUrceno_cerp_zuct
        '
        Me.txtUrceno_cerp_zuct.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "urceno_cerp_zust", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N2"))
        Me.txtUrceno_cerp_zuct.DecimalDigits = 2
        Me.txtUrceno_cerp_zuct.Enabled = False
        Me.txtUrceno_cerp_zuct.Location = New System.Drawing.Point(274, 334)
        Me.txtUrceno_cerp_zuct.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUrceno_cerp_zuct.MaxLength = 10
        Me.txtUrceno_cerp_zuct.Name = "txtUrceno_cerp_zuct"
        Me.txtUrceno_cerp_zuct.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtUrceno_cerp_zuct.Size = New System.Drawing.Size(124, 27)
        Me.txtUrceno_cerp_zuct.TabIndex = 42
        Me.txtUrceno_cerp_zuct.Text = "0,00"
        Me.txtUrceno_cerp_zuct.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCerp_zuct
        '
        Me.lblCerp_zuct.AutoSize = True
        Me.lblCerp_zuct.Location = New System.Drawing.Point(3, 360)
        Me.lblCerp_zuct.Name = "lblCerp_zuct"
        Me.lblCerp_zuct.Size = New System.Drawing.Size(259, 20)
        Me.lblCerp_zuct.TabIndex = 43
        Me.lblCerp_zuct.Text = "Částka následného čerpání"
        '
        'txtCerp_zuct
        '
        Me.txtCerp_zuct.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "cerp_zuct", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N2"))
        Me.txtCerp_zuct.DecimalDigits = 2
        Me.txtCerp_zuct.Enabled = False
        Me.txtCerp_zuct.Location = New System.Drawing.Point(274, 364)
        Me.txtCerp_zuct.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCerp_zuct.MaxLength = 10
        Me.txtCerp_zuct.Name = "txtCerp_zuct"
        Me.txtCerp_zuct.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCerp_zuct.Size = New System.Drawing.Size(124, 27)
        Me.txtCerp_zuct.TabIndex = 44
        Me.txtCerp_zuct.Text = "0,00"
        Me.txtCerp_zuct.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblID_Provoz
        '
        Me.lblID_Provoz.AutoSize = True
        Me.lblID_Provoz.Location = New System.Drawing.Point(4, 0)
        Me.lblID_Provoz.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblID_Provoz.Name = "lblID_Provoz"
        Me.lblID_Provoz.Size = New System.Drawing.Size(139, 20)
        Me.lblID_Provoz.TabIndex = 13
        Me.lblID_Provoz.Text = "ID provozovny"
        '
        'txtDan_Dane1
        '
        Me.txtDan_Dane1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "dan1", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N2"))
        Me.txtDan_Dane1.DecimalDigits = 2
        Me.txtDan_Dane1.Enabled = False
        Me.txtDan_Dane1.Location = New System.Drawing.Point(491, 124)
        Me.txtDan_Dane1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDan_Dane1.MaxLength = 10
        Me.txtDan_Dane1.Name = "txtDan_Dane1"
        Me.txtDan_Dane1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDan_Dane1.Size = New System.Drawing.Size(124, 27)
        Me.txtDan_Dane1.TabIndex = 45
        Me.txtDan_Dane1.Text = "0,00"
        Me.txtDan_Dane1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDan_Dane2
        '
        Me.txtDan_Dane2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "dan2", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N2"))
        Me.txtDan_Dane2.DecimalDigits = 2
        Me.txtDan_Dane2.Enabled = False
        Me.txtDan_Dane2.Location = New System.Drawing.Point(491, 154)
        Me.txtDan_Dane2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDan_Dane2.MaxLength = 10
        Me.txtDan_Dane2.Name = "txtDan_Dane2"
        Me.txtDan_Dane2.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDan_Dane2.Size = New System.Drawing.Size(124, 27)
        Me.txtDan_Dane2.TabIndex = 46
        Me.txtDan_Dane2.Text = "0,00"
        Me.txtDan_Dane2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDan_Dane3
        '
        Me.txtDan_Dane3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "dan3", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N2"))
        Me.txtDan_Dane3.DecimalDigits = 2
        Me.txtDan_Dane3.Enabled = False
        Me.txtDan_Dane3.Location = New System.Drawing.Point(491, 184)
        Me.txtDan_Dane3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDan_Dane3.MaxLength = 10
        Me.txtDan_Dane3.Name = "txtDan_Dane3"
        Me.txtDan_Dane3.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDan_Dane3.Size = New System.Drawing.Size(124, 27)
        Me.txtDan_Dane3.TabIndex = 47
        Me.txtDan_Dane3.Text = "0,00"
        Me.txtDan_Dane3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDic_poverujiciho
        '
        Me.txtDic_poverujiciho.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "dic_poverujiciho", True))
        Me.txtDic_poverujiciho.Enabled = False
        Me.txtDic_poverujiciho.Location = New System.Drawing.Point(490, 63)
        Me.txtDic_poverujiciho.Name = "txtDic_poverujiciho"
        Me.txtDic_poverujiciho.Size = New System.Drawing.Size(140, 27)
        Me.txtDic_poverujiciho.TabIndex = 51
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.lblMessage, 0, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.lblPKP, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.lblBKP, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.txtBKP, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.lblFIK, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.txtFIK, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.txtPKP, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.txtMessage, 1, 3)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 404)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 4
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(679, 268)
        Me.TableLayoutPanel6.TabIndex = 3
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Location = New System.Drawing.Point(4, 140)
        Me.lblMessage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(69, 20)
        Me.lblMessage.TabIndex = 30
        Me.lblMessage.Text = "Zpráva"
        '
        'lblPKP
        '
        Me.lblPKP.AutoSize = True
        Me.lblPKP.Location = New System.Drawing.Point(4, 60)
        Me.lblPKP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPKP.Name = "lblPKP"
        Me.lblPKP.Size = New System.Drawing.Size(39, 20)
        Me.lblPKP.TabIndex = 28
        Me.lblPKP.Text = "PKP"
        '
        'lblBKP
        '
        Me.lblBKP.AutoSize = True
        Me.lblBKP.Location = New System.Drawing.Point(4, 0)
        Me.lblBKP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBKP.Name = "lblBKP"
        Me.lblBKP.Size = New System.Drawing.Size(39, 20)
        Me.lblBKP.TabIndex = 24
        Me.lblBKP.Text = "BKP"
        '
        'txtBKP
        '
        Me.txtBKP.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "bkp", True))
        Me.txtBKP.Enabled = False
        Me.txtBKP.Location = New System.Drawing.Point(80, 3)
        Me.txtBKP.Name = "txtBKP"
        Me.txtBKP.Size = New System.Drawing.Size(561, 27)
        Me.txtBKP.TabIndex = 25
        '
        'lblFIK
        '
        Me.lblFIK.AutoSize = True
        Me.lblFIK.Location = New System.Drawing.Point(4, 30)
        Me.lblFIK.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFIK.Name = "lblFIK"
        Me.lblFIK.Size = New System.Drawing.Size(39, 20)
        Me.lblFIK.TabIndex = 26
        Me.lblFIK.Text = "FIK"
        '
        'txtFIK
        '
        Me.txtFIK.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "fik", True))
        Me.txtFIK.Enabled = False
        Me.txtFIK.Location = New System.Drawing.Point(80, 33)
        Me.txtFIK.Name = "txtFIK"
        Me.txtFIK.Size = New System.Drawing.Size(399, 27)
        Me.txtFIK.TabIndex = 27
        '
        'txtPKP
        '
        Me.txtPKP.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "pkp", True))
        Me.txtPKP.Enabled = False
        Me.txtPKP.Location = New System.Drawing.Point(80, 63)
        Me.txtPKP.Multiline = True
        Me.txtPKP.Name = "txtPKP"
        Me.txtPKP.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPKP.Size = New System.Drawing.Size(561, 74)
        Me.txtPKP.TabIndex = 29
        '
        'txtMessage
        '
        Me.txtMessage.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DtsPodaniBindingSource, "message", True))
        Me.txtMessage.Enabled = False
        Me.txtMessage.Location = New System.Drawing.Point(80, 143)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessage.Size = New System.Drawing.Size(561, 122)
        Me.txtMessage.TabIndex = 31
        '
        'frmPrehled
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1344, 716)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Courier New", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrehled"
        Me.Text = "Přehled EET účtenek odeslaných na MFCR"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.grdPodani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtsPodaniBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtsPodani, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbObdobi As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbDen As System.Windows.Forms.ComboBox
    Friend WithEvents grdPodani As clsDataGrid
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblID_Provoz As System.Windows.Forms.Label
    Friend WithEvents txtID_Provoz As MyTextBox
    Friend WithEvents lblID_pokl As System.Windows.Forms.Label
    Friend WithEvents txtID_Pokl As MyTextBox
    Friend WithEvents lblDic_popl As System.Windows.Forms.Label
    Friend WithEvents txtDic_popl As MyTextBox
    Friend WithEvents lblZakl_nepodl_dph As System.Windows.Forms.Label
    Friend WithEvents txtZakl_nepodl_dph As NumericBox
    Friend WithEvents lblS_Dani1 As System.Windows.Forms.Label
    Friend WithEvents txtZaklad_Dane1 As NumericBox
    Friend WithEvents lblS_Dani2 As System.Windows.Forms.Label
    Friend WithEvents txtZaklad_Dane2 As NumericBox
    Friend WithEvents lblS_Dani3 As System.Windows.Forms.Label
    Friend WithEvents txtZaklad_Dane3 As NumericBox
    Friend WithEvents lblCest_Sluz As System.Windows.Forms.Label
    Friend WithEvents txtCest_Sluz As NumericBox
    Friend WithEvents lblPouzit_zboz1 As System.Windows.Forms.Label
    Friend WithEvents txtPouzit_zaklad1 As NumericBox
    Friend WithEvents lblPouzit_zboz2 As System.Windows.Forms.Label
    Friend WithEvents txtPouzit_zaklad2 As NumericBox
    Friend WithEvents lblPouzit_zboz3 As System.Windows.Forms.Label
    Friend WithEvents txtPouzit_zaklad3 As NumericBox
    Friend WithEvents lblUrceno_cerp_zuct As System.Windows.Forms.Label
    Friend WithEvents txtUrceno_cerp_zuct As NumericBox
    Friend WithEvents lblCerp_zuct As System.Windows.Forms.Label
    Friend WithEvents txtCerp_zuct As NumericBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtDan_Dane1 As NumericBox
    Friend WithEvents txtDan_Dane2 As NumericBox
    Friend WithEvents txtDan_Dane3 As NumericBox
    Friend WithEvents txtDic_poverujiciho As MyTextBox
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblBKP As System.Windows.Forms.Label
    Friend WithEvents txtBKP As MyTextBox
    Friend WithEvents lblFIK As System.Windows.Forms.Label
    Friend WithEvents txtFIK As MyTextBox
    Friend WithEvents lblPKP As System.Windows.Forms.Label
    Friend WithEvents txtPKP As MyTextBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents txtMessage As MyTextBox
    Friend WithEvents btnDenniTisk As System.Windows.Forms.Button
    Friend WithEvents dtsPodani As EvlaRex.dtsEET
    Friend WithEvents DtsPodaniBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents typ_podani As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PoradcisDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DattrzbyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CelktrzbaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DatodeslaniDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DatprijetiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents img_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStatus As System.Windows.Forms.DataGridViewImageColumn
End Class
