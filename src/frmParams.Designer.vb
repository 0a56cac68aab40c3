<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParams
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmParams))
        Me.prntDialog = New System.Windows.Forms.PrintDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtUctenkaHeader = New System.Windows.Forms.TextBox()
        Me.txtID_Provoz = New System.Windows.Forms.TextBox()
        Me.lblID_Provozovny = New System.Windows.Forms.Label()
        Me.txtID_Pokl = New System.Windows.Forms.TextBox()
        Me.nudTimeout = New System.Windows.Forms.NumericUpDown()
        Me.chkPlayGroung = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblID_Pokladny = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblPlayGround = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtCertifikat = New System.Windows.Forms.TextBox()
        Me.btnCertifikat = New System.Windows.Forms.Button()
        Me.cmbPrinter = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.rbtHorizontal = New System.Windows.Forms.RadioButton()
        Me.rbtVertical = New System.Windows.Forms.RadioButton()
        Me.lblCertifikat = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.chkBigInterface = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtUctenkaFooter = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.nudResend = New System.Windows.Forms.NumericUpDown()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkP10 = New System.Windows.Forms.CheckBox()
        Me.chkP9 = New System.Windows.Forms.CheckBox()
        Me.chkP8 = New System.Windows.Forms.CheckBox()
        Me.chkP7 = New System.Windows.Forms.CheckBox()
        Me.chkP6 = New System.Windows.Forms.CheckBox()
        Me.chkP5 = New System.Windows.Forms.CheckBox()
        Me.chkP4 = New System.Windows.Forms.CheckBox()
        Me.chkP3 = New System.Windows.Forms.CheckBox()
        Me.chkP2 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.chkP1 = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.grdKarty = New EvlaRex.clsDataGrid()
        Me.ColorDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AreaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValueDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZkratkaDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PopisDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdtblKartyDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdtblSkupinyDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsKarty = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.itmPridej = New System.Windows.Forms.ToolStripMenuItem()
        Me.itmOprav = New System.Windows.Forms.ToolStripMenuItem()
        Me.itmZmena = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.itmZrus = New System.Windows.Forms.ToolStripMenuItem()
        Me.bsKarty = New System.Windows.Forms.BindingSource(Me.components)
        Me.DtsParametry = New EvlaRex.dtsEET()
        Me.grdSkupiny = New EvlaRex.clsDataGrid()
        Me.ZkratkaDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PopisDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdtblSkupinyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsSkupiny = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.itmS_Oprav = New System.Windows.Forms.ToolStripMenuItem()
        Me.itmS_Pridej = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.ZkratkaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PopisDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdtblKartyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdtblSkupinyDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.nudTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.nudResend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.grdKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsKarty.SuspendLayout()
        CType(Me.bsKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtsParametry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsSkupiny.SuspendLayout()
        Me.SuspendLayout()
        '
        'prntDialog
        '
        Me.prntDialog.AllowPrintToFile = False
        Me.prntDialog.UseEXDialog = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(667, 576)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(659, 543)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Obecné"
        Me.ToolTip1.SetToolTip(Me.TabPage1, "Obecné parametry pro program")
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 37.62542!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 62.37458!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.txtUctenkaHeader, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID_Provoz, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblID_Provozovny, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID_Pokl, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.nudTimeout, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.chkPlayGroung, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblID_Pokladny, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPlayGround, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbPrinter, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCertifikat, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.chkBigInterface, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtUctenkaFooter, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.nudResend, 1, 10)
        Me.TableLayoutPanel1.AutoScroll = True
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 12
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(653, 537)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(3, 480)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(219, 40)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "Interval opakovaného odesílání (v min.)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUctenkaHeader
        '
        Me.txtUctenkaHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUctenkaHeader.Location = New System.Drawing.Point(248, 303)
        Me.txtUctenkaHeader.Multiline = True
        Me.txtUctenkaHeader.Name = "txtUctenkaHeader"
        Me.txtUctenkaHeader.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtUctenkaHeader.Size = New System.Drawing.Size(402, 84)
        Me.txtUctenkaHeader.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.txtUctenkaHeader, "Pouze pro plný režim a definuje text na začátku paragonu")
        '
        'txtID_Provoz
        '
        Me.txtID_Provoz.Location = New System.Drawing.Point(248, 3)
        Me.txtID_Provoz.Name = "txtID_Provoz"
        Me.txtID_Provoz.Size = New System.Drawing.Size(100, 27)
        Me.txtID_Provoz.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtID_Provoz, "Zadejte ID provozovny evidované na MFCR")
        '
        'lblID_Provozovny
        '
        Me.lblID_Provozovny.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblID_Provozovny.AutoSize = True
        Me.lblID_Provozovny.Location = New System.Drawing.Point(3, 0)
        Me.lblID_Provozovny.Name = "lblID_Provozovny"
        Me.lblID_Provozovny.Size = New System.Drawing.Size(139, 30)
        Me.lblID_Provozovny.TabIndex = 0
        Me.lblID_Provozovny.Text = "Id provozovny"
        Me.lblID_Provozovny.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtID_Pokl
        '
        Me.txtID_Pokl.Location = New System.Drawing.Point(248, 33)
        Me.txtID_Pokl.Name = "txtID_Pokl"
        Me.txtID_Pokl.Size = New System.Drawing.Size(358, 27)
        Me.txtID_Pokl.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtID_Pokl, "Zadejte ID pokladny (jednoznačné v rámci provozovny)")
        '
        'nudTimeout
        '
        Me.nudTimeout.DecimalPlaces = 1
        Me.nudTimeout.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudTimeout.Location = New System.Drawing.Point(248, 93)
        Me.nudTimeout.Maximum = New Decimal(New Integer() {99, 0, 0, 65536})
        Me.nudTimeout.Name = "nudTimeout"
        Me.nudTimeout.Size = New System.Drawing.Size(64, 27)
        Me.nudTimeout.TabIndex = 7
        Me.nudTimeout.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.ToolTip1.SetToolTip(Me.nudTimeout, "Zadejte maximální dobu pro čekání na odpověď od MFCR. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Pro testovací prostředí je povolený" & _
        " interval od 0.1 to 9.9 vteřiny, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pro provozní prostředí od 2.0 to 9.9 vteřiny)")
        Me.nudTimeout.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'chkPlayGroung
        '
        Me.chkPlayGroung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkPlayGroung.AutoSize = True
        Me.chkPlayGroung.Location = New System.Drawing.Point(248, 63)
        Me.chkPlayGroung.Name = "chkPlayGroung"
        Me.chkPlayGroung.Size = New System.Drawing.Size(18, 24)
        Me.chkPlayGroung.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.chkPlayGroung, "Pokud je zatrženo, program pracuje s testovacím prostředím," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pokud ne program pracuje " & _
        "s provozním prostředím." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Pokud není program aktivován je povoleno pouze testovací prostř" & _
        "edí)")
        Me.chkPlayGroung.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(179, 30)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Tiskárna pro tisk"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblID_Pokladny
        '
        Me.lblID_Pokladny.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblID_Pokladny.AutoSize = True
        Me.lblID_Pokladny.Location = New System.Drawing.Point(3, 30)
        Me.lblID_Pokladny.Name = "lblID_Pokladny"
        Me.lblID_Pokladny.Size = New System.Drawing.Size(119, 30)
        Me.lblID_Pokladny.TabIndex = 2
        Me.lblID_Pokladny.Text = "ID pokladny"
        Me.lblID_Pokladny.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 90)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(209, 30)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Čas pro odezvu MFCR "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPlayGround
        '
        Me.lblPlayGround.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPlayGround.AutoSize = True
        Me.lblPlayGround.Location = New System.Drawing.Point(3, 60)
        Me.lblPlayGround.Name = "lblPlayGround"
        Me.lblPlayGround.Size = New System.Drawing.Size(199, 30)
        Me.lblPlayGround.TabIndex = 4
        Me.lblPlayGround.Text = "Testovací prostředí"
        Me.lblPlayGround.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 90.79284!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.207161!))
        Me.TableLayoutPanel2.Controls.Add(Me.txtCertifikat, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCertifikat, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(245, 210)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(405, 90)
        Me.TableLayoutPanel2.TabIndex = 15
        '
        'txtCertifikat
        '
        Me.txtCertifikat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCertifikat.Enabled = False
        Me.txtCertifikat.Location = New System.Drawing.Point(3, 3)
        Me.txtCertifikat.Multiline = True
        Me.txtCertifikat.Name = "txtCertifikat"
        Me.txtCertifikat.Size = New System.Drawing.Size(361, 84)
        Me.txtCertifikat.TabIndex = 0
        '
        'btnCertifikat
        '
        Me.btnCertifikat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCertifikat.AutoSize = True
        Me.btnCertifikat.Location = New System.Drawing.Point(370, 3)
        Me.btnCertifikat.Name = "btnCertifikat"
        Me.btnCertifikat.Size = New System.Drawing.Size(29, 84)
        Me.btnCertifikat.TabIndex = 1
        Me.btnCertifikat.Text = "…"
        Me.ToolTip1.SetToolTip(Me.btnCertifikat, resources.GetString("btnCertifikat.ToolTip"))
        Me.btnCertifikat.UseVisualStyleBackColor = True
        '
        'cmbPrinter
        '
        Me.cmbPrinter.FormattingEnabled = True
        Me.cmbPrinter.Location = New System.Drawing.Point(248, 123)
        Me.cmbPrinter.Name = "cmbPrinter"
        Me.cmbPrinter.Size = New System.Drawing.Size(358, 28)
        Me.cmbPrinter.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.cmbPrinter, "Vyberte tiskárnu na které se budou tisknout účtenky")
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(159, 30)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Orientace tisku"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.rbtHorizontal, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.rbtVertical, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(245, 150)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(408, 30)
        Me.TableLayoutPanel3.TabIndex = 11
        '
        'rbtHorizontal
        '
        Me.rbtHorizontal.AutoSize = True
        Me.rbtHorizontal.Location = New System.Drawing.Point(207, 3)
        Me.rbtHorizontal.Name = "rbtHorizontal"
        Me.rbtHorizontal.Size = New System.Drawing.Size(40, 24)
        Me.rbtHorizontal.TabIndex = 1
        Me.rbtHorizontal.Text = "►"
        Me.ToolTip1.SetToolTip(Me.rbtHorizontal, "Tisk je otočený o 90° proti směru hodinových ručiček (zleva doprava)")
        Me.rbtHorizontal.UseVisualStyleBackColor = True
        '
        'rbtVertical
        '
        Me.rbtVertical.AutoSize = True
        Me.rbtVertical.Checked = True
        Me.rbtVertical.Location = New System.Drawing.Point(3, 3)
        Me.rbtVertical.Name = "rbtVertical"
        Me.rbtVertical.Size = New System.Drawing.Size(40, 24)
        Me.rbtVertical.TabIndex = 0
        Me.rbtVertical.TabStop = True
        Me.rbtVertical.Text = "▼"
        Me.ToolTip1.SetToolTip(Me.rbtVertical, "Tisk bude probíhat standardně (zhora dolů)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.rbtVertical.UseVisualStyleBackColor = True
        '
        'lblCertifikat
        '
        Me.lblCertifikat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCertifikat.AutoSize = True
        Me.lblCertifikat.Location = New System.Drawing.Point(3, 210)
        Me.lblCertifikat.Name = "lblCertifikat"
        Me.lblCertifikat.Size = New System.Drawing.Size(149, 90)
        Me.lblCertifikat.TabIndex = 14
        Me.lblCertifikat.Text = "Certifikát EET"
        Me.lblCertifikat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 180)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(109, 30)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Plný režim"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkBigInterface
        '
        Me.chkBigInterface.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkBigInterface.AutoSize = True
        Me.chkBigInterface.Location = New System.Drawing.Point(248, 183)
        Me.chkBigInterface.Name = "chkBigInterface"
        Me.chkBigInterface.Size = New System.Drawing.Size(18, 24)
        Me.chkBigInterface.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.chkBigInterface, resources.GetString("chkBigInterface.ToolTip"))
        Me.chkBigInterface.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 300)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(169, 90)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "Hlavička účtenky"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUctenkaFooter
        '
        Me.txtUctenkaFooter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUctenkaFooter.Location = New System.Drawing.Point(248, 393)
        Me.txtUctenkaFooter.Multiline = True
        Me.txtUctenkaFooter.Name = "txtUctenkaFooter"
        Me.txtUctenkaFooter.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtUctenkaFooter.Size = New System.Drawing.Size(402, 84)
        Me.txtUctenkaFooter.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.txtUctenkaFooter, "Pouze pro plný režim a definuje text na konci paragonu")
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(3, 390)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(129, 90)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Pata účtenky"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudResend
        '
        Me.nudResend.Location = New System.Drawing.Point(248, 483)
        Me.nudResend.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.nudResend.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudResend.Name = "nudResend"
        Me.nudResend.Size = New System.Drawing.Size(64, 27)
        Me.nudResend.TabIndex = 21
        Me.nudResend.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.ToolTip1.SetToolTip(Me.nudResend, "Interval v minutách v jakém se program bude pokouštet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "o opakované zaslání nep" & _
        "otvrzených nebo neodeslaných účtenek" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Povolený interval je od 1 " & _
        "do 120 minut)")
        Me.nudResend.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(659, 543)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Povolené vstupy"
        Me.ToolTip1.SetToolTip(Me.TabPage2, "Umožňuje zakázat nebo povolit které údaje se mohou zadat pro MFCR")
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 72.08904!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.91096!))
        Me.TableLayoutPanel4.Controls.Add(Me.chkP10, 1, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.chkP9, 1, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.chkP8, 1, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.chkP7, 1, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.chkP6, 1, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.chkP5, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.chkP4, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.chkP3, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.chkP2, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label5, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label6, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label7, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label8, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Label9, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Label10, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.Label11, 0, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.Label12, 0, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.Label13, 0, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.chkP1, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 11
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
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(653, 537)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'chkP10
        '
        Me.chkP10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkP10.AutoSize = True
        Me.chkP10.Location = New System.Drawing.Point(473, 273)
        Me.chkP10.Name = "chkP10"
        Me.chkP10.Size = New System.Drawing.Size(18, 24)
        Me.chkP10.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.chkP10, "Vykazovat částky následného čerpání")
        Me.chkP10.UseVisualStyleBackColor = True
        '
        'chkP9
        '
        Me.chkP9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkP9.AutoSize = True
        Me.chkP9.Location = New System.Drawing.Point(473, 243)
        Me.chkP9.Name = "chkP9"
        Me.chkP9.Size = New System.Drawing.Size(18, 24)
        Me.chkP9.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.chkP9, "Vykazovat přijaté částky, které budou sloužit k následnému čerpání")
        Me.chkP9.UseVisualStyleBackColor = True
        '
        'chkP8
        '
        Me.chkP8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkP8.AutoSize = True
        Me.chkP8.Location = New System.Drawing.Point(473, 213)
        Me.chkP8.Name = "chkP8"
        Me.chkP8.Size = New System.Drawing.Size(18, 24)
        Me.chkP8.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.chkP8, "Vykazovat částky podléhající paragrafu o použitém zboží ve 2. snížené sazbě (10%)")
        Me.chkP8.UseVisualStyleBackColor = True
        '
        'chkP7
        '
        Me.chkP7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkP7.AutoSize = True
        Me.chkP7.Location = New System.Drawing.Point(473, 183)
        Me.chkP7.Name = "chkP7"
        Me.chkP7.Size = New System.Drawing.Size(18, 24)
        Me.chkP7.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.chkP7, "Vykazovat částky podléhající paragrafu o použitém zboží v 1. snížené sazbě (15%)")
        Me.chkP7.UseVisualStyleBackColor = True
        '
        'chkP6
        '
        Me.chkP6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkP6.AutoSize = True
        Me.chkP6.Location = New System.Drawing.Point(473, 153)
        Me.chkP6.Name = "chkP6"
        Me.chkP6.Size = New System.Drawing.Size(18, 24)
        Me.chkP6.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.chkP6, "Vykazovat částky podléhající paragrafu o použitém zboží v základní sazbě (21%)")
        Me.chkP6.UseVisualStyleBackColor = True
        '
        'chkP5
        '
        Me.chkP5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkP5.AutoSize = True
        Me.chkP5.Location = New System.Drawing.Point(473, 123)
        Me.chkP5.Name = "chkP5"
        Me.chkP5.Size = New System.Drawing.Size(18, 24)
        Me.chkP5.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.chkP5, "Vykazovat částky podléhající paragrafu o cestovní službě")
        Me.chkP5.UseVisualStyleBackColor = True
        '
        'chkP4
        '
        Me.chkP4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkP4.AutoSize = True
        Me.chkP4.Location = New System.Drawing.Point(473, 93)
        Me.chkP4.Name = "chkP4"
        Me.chkP4.Size = New System.Drawing.Size(18, 24)
        Me.chkP4.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.chkP4, "Vykazovat částky (včetně daně) ve 2. snížené sazbě (10%)")
        Me.chkP4.UseVisualStyleBackColor = True
        '
        'chkP3
        '
        Me.chkP3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkP3.AutoSize = True
        Me.chkP3.Location = New System.Drawing.Point(473, 63)
        Me.chkP3.Name = "chkP3"
        Me.chkP3.Size = New System.Drawing.Size(18, 24)
        Me.chkP3.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.chkP3, "Vykazovat částky (včetně daně) v 1. snížené sazbě (15%)")
        Me.chkP3.UseVisualStyleBackColor = True
        '
        'chkP2
        '
        Me.chkP2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkP2.AutoSize = True
        Me.chkP2.Location = New System.Drawing.Point(473, 33)
        Me.chkP2.Name = "chkP2"
        Me.chkP2.Size = New System.Drawing.Size(18, 24)
        Me.chkP2.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.chkP2, "Vykazovat částky (včetně daně) v základní sazbě (21%)")
        Me.chkP2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 30)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Bez daně"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(149, 30)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Základní sazba"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(169, 30)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "1. snížená sazba"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(169, 30)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "2. snížená sazba"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(169, 30)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Cestovní  služba"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 150)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(309, 30)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Použité zboží - základni sazba"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 180)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(329, 30)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Použité zboží - 1. snížená sazba"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 210)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(329, 30)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Použité zboží - 2. snížená sazba"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 240)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(279, 30)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Platby k následnému čerpání"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 270)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(169, 30)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Následné čerpání"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkP1
        '
        Me.chkP1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkP1.AutoSize = True
        Me.chkP1.Location = New System.Drawing.Point(473, 3)
        Me.chkP1.Name = "chkP1"
        Me.chkP1.Size = New System.Drawing.Size(18, 24)
        Me.chkP1.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.chkP1, "Vykazovat čásktu osvobozenou od daně")
        Me.chkP1.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.grdKarty)
        Me.TabPage3.Controls.Add(Me.grdSkupiny)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(659, 543)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Rychlé tlačítka"
        Me.ToolTip1.SetToolTip(Me.TabPage3, "Definice sortimentu sloužící v plném režimu k prodeji")
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'grdKarty
        '
        Me.grdKarty.AllowUserToAddRows = False
        Me.grdKarty.AllowUserToDeleteRows = False
        Me.grdKarty.AllowUserToResizeRows = False
        Me.grdKarty.AutoGenerateColumns = False
        Me.grdKarty.BackgroundColor = System.Drawing.SystemColors.Control
        Me.grdKarty.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdKarty.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColorDataGridViewTextBoxColumn1, Me.AreaDataGridViewTextBoxColumn, Me.ValueDataGridViewTextBoxColumn, Me.ZkratkaDataGridViewTextBoxColumn2, Me.PopisDataGridViewTextBoxColumn2, Me.IdtblKartyDataGridViewTextBoxColumn1, Me.IdtblSkupinyDataGridViewTextBoxColumn2, Me.colStatus})
        Me.grdKarty.ContextMenuStrip = Me.cmsKarty
        Me.grdKarty.DataSource = Me.bsKarty
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Courier New", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdKarty.DefaultCellStyle = DataGridViewCellStyle1
        Me.grdKarty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdKarty.Location = New System.Drawing.Point(3, 211)
        Me.grdKarty.Name = "grdKarty"
        Me.grdKarty.ReadOnly = True
        Me.grdKarty.RowHeadersVisible = False
        Me.grdKarty.RowTemplate.Height = 24
        Me.grdKarty.Size = New System.Drawing.Size(653, 329)
        Me.grdKarty.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.grdKarty, "Jednotlivé zboží ve vybrané skupině" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(pravé tlačítko myši aktivuje možnosti)")
        '
        'ColorDataGridViewTextBoxColumn1
        '
        Me.ColorDataGridViewTextBoxColumn1.DataPropertyName = "Color"
        Me.ColorDataGridViewTextBoxColumn1.HeaderText = "Barva"
        Me.ColorDataGridViewTextBoxColumn1.Name = "ColorDataGridViewTextBoxColumn1"
        Me.ColorDataGridViewTextBoxColumn1.ReadOnly = True
        Me.ColorDataGridViewTextBoxColumn1.Width = 150
        '
        'AreaDataGridViewTextBoxColumn
        '
        Me.AreaDataGridViewTextBoxColumn.DataPropertyName = "Area"
        Me.AreaDataGridViewTextBoxColumn.HeaderText = "Oblast"
        Me.AreaDataGridViewTextBoxColumn.Name = "AreaDataGridViewTextBoxColumn"
        Me.AreaDataGridViewTextBoxColumn.ReadOnly = True
        Me.AreaDataGridViewTextBoxColumn.Width = 120
        '
        'ValueDataGridViewTextBoxColumn
        '
        Me.ValueDataGridViewTextBoxColumn.DataPropertyName = "Value"
        Me.ValueDataGridViewTextBoxColumn.HeaderText = "Částka"
        Me.ValueDataGridViewTextBoxColumn.Name = "ValueDataGridViewTextBoxColumn"
        Me.ValueDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ZkratkaDataGridViewTextBoxColumn2
        '
        Me.ZkratkaDataGridViewTextBoxColumn2.DataPropertyName = "Zkratka"
        Me.ZkratkaDataGridViewTextBoxColumn2.HeaderText = "Zkratka"
        Me.ZkratkaDataGridViewTextBoxColumn2.Name = "ZkratkaDataGridViewTextBoxColumn2"
        Me.ZkratkaDataGridViewTextBoxColumn2.ReadOnly = True
        Me.ZkratkaDataGridViewTextBoxColumn2.Width = 150
        '
        'PopisDataGridViewTextBoxColumn2
        '
        Me.PopisDataGridViewTextBoxColumn2.DataPropertyName = "Popis"
        Me.PopisDataGridViewTextBoxColumn2.FillWeight = 150.0!
        Me.PopisDataGridViewTextBoxColumn2.HeaderText = "Popis"
        Me.PopisDataGridViewTextBoxColumn2.Name = "PopisDataGridViewTextBoxColumn2"
        Me.PopisDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'IdtblKartyDataGridViewTextBoxColumn1
        '
        Me.IdtblKartyDataGridViewTextBoxColumn1.DataPropertyName = "Id_tblKarty"
        Me.IdtblKartyDataGridViewTextBoxColumn1.HeaderText = "Id_tblKarty"
        Me.IdtblKartyDataGridViewTextBoxColumn1.Name = "IdtblKartyDataGridViewTextBoxColumn1"
        Me.IdtblKartyDataGridViewTextBoxColumn1.ReadOnly = True
        Me.IdtblKartyDataGridViewTextBoxColumn1.Visible = False
        '
        'IdtblSkupinyDataGridViewTextBoxColumn2
        '
        Me.IdtblSkupinyDataGridViewTextBoxColumn2.DataPropertyName = "Id_tblSkupiny"
        Me.IdtblSkupinyDataGridViewTextBoxColumn2.HeaderText = "Id_tblSkupiny"
        Me.IdtblSkupinyDataGridViewTextBoxColumn2.Name = "IdtblSkupinyDataGridViewTextBoxColumn2"
        Me.IdtblSkupinyDataGridViewTextBoxColumn2.ReadOnly = True
        Me.IdtblSkupinyDataGridViewTextBoxColumn2.Visible = False
        '
        'colStatus
        '
        Me.colStatus.DataPropertyName = "Status"
        Me.colStatus.HeaderText = "Status"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.ReadOnly = True
        Me.colStatus.Visible = False
        '
        'cmsKarty
        '
        Me.cmsKarty.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmPridej, Me.itmOprav, Me.itmZmena, Me.ToolStripSeparator1, Me.itmZrus})
        Me.cmsKarty.Name = "cmsGrids"
        Me.cmsKarty.Size = New System.Drawing.Size(188, 98)
        '
        'itmPridej
        '
        Me.itmPridej.Name = "itmPridej"
        Me.itmPridej.Size = New System.Drawing.Size(187, 22)
        Me.itmPridej.Text = "Přidej"
        '
        'itmOprav
        '
        Me.itmOprav.Enabled = False
        Me.itmOprav.Name = "itmOprav"
        Me.itmOprav.Size = New System.Drawing.Size(187, 22)
        Me.itmOprav.Text = "Oprav"
        '
        'itmZmena
        '
        Me.itmZmena.Enabled = False
        Me.itmZmena.Name = "itmZmena"
        Me.itmZmena.Size = New System.Drawing.Size(187, 22)
        Me.itmZmena.Text = "Změň skupinu"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(184, 6)
        '
        'itmZrus
        '
        Me.itmZrus.Enabled = False
        Me.itmZrus.Name = "itmZrus"
        Me.itmZrus.Size = New System.Drawing.Size(187, 22)
        Me.itmZrus.Text = "Deaktivuj/Akltivuj"
        '
        'bsKarty
        '
        Me.bsKarty.DataMember = "tblKarty"
        Me.bsKarty.DataSource = Me.DtsParametry
        '
        'DtsParametry
        '
        Me.DtsParametry.DataSetName = "dtsEET"
        Me.DtsParametry.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdSkupiny
        '
        Me.grdSkupiny.AllowUserToAddRows = False
        Me.grdSkupiny.AllowUserToDeleteRows = False
        Me.grdSkupiny.AllowUserToResizeRows = False
        Me.grdSkupiny.AutoGenerateColumns = False
        Me.grdSkupiny.BackgroundColor = System.Drawing.SystemColors.Control
        Me.grdSkupiny.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSkupiny.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ZkratkaDataGridViewTextBoxColumn1, Me.PopisDataGridViewTextBoxColumn1, Me.IdtblSkupinyDataGridViewTextBoxColumn})
        Me.grdSkupiny.ContextMenuStrip = Me.cmsSkupiny
        Me.grdSkupiny.DataMember = "tblSkupiny"
        Me.grdSkupiny.DataSource = Me.DtsParametry
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Courier New", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdSkupiny.DefaultCellStyle = DataGridViewCellStyle2
        Me.grdSkupiny.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdSkupiny.Location = New System.Drawing.Point(3, 3)
        Me.grdSkupiny.Name = "grdSkupiny"
        Me.grdSkupiny.ReadOnly = True
        Me.grdSkupiny.RowHeadersVisible = False
        Me.grdSkupiny.RowTemplate.Height = 24
        Me.grdSkupiny.Size = New System.Drawing.Size(653, 208)
        Me.grdSkupiny.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.grdSkupiny, "Skupiny zboží - jednotlivé záložky na hlavní obrazovce" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(pravé tlačítko myši aktiv" & _
        "uje možnosti)")
        '
        'ZkratkaDataGridViewTextBoxColumn1
        '
        Me.ZkratkaDataGridViewTextBoxColumn1.DataPropertyName = "Zkratka"
        Me.ZkratkaDataGridViewTextBoxColumn1.HeaderText = "Zkratka"
        Me.ZkratkaDataGridViewTextBoxColumn1.Name = "ZkratkaDataGridViewTextBoxColumn1"
        Me.ZkratkaDataGridViewTextBoxColumn1.ReadOnly = True
        Me.ZkratkaDataGridViewTextBoxColumn1.Width = 150
        '
        'PopisDataGridViewTextBoxColumn1
        '
        Me.PopisDataGridViewTextBoxColumn1.DataPropertyName = "Popis"
        Me.PopisDataGridViewTextBoxColumn1.HeaderText = "Popis"
        Me.PopisDataGridViewTextBoxColumn1.Name = "PopisDataGridViewTextBoxColumn1"
        Me.PopisDataGridViewTextBoxColumn1.ReadOnly = True
        Me.PopisDataGridViewTextBoxColumn1.Width = 470
        '
        'IdtblSkupinyDataGridViewTextBoxColumn
        '
        Me.IdtblSkupinyDataGridViewTextBoxColumn.DataPropertyName = "Id_tblSkupiny"
        Me.IdtblSkupinyDataGridViewTextBoxColumn.HeaderText = "Id_tblSkupiny"
        Me.IdtblSkupinyDataGridViewTextBoxColumn.Name = "IdtblSkupinyDataGridViewTextBoxColumn"
        Me.IdtblSkupinyDataGridViewTextBoxColumn.ReadOnly = True
        Me.IdtblSkupinyDataGridViewTextBoxColumn.Visible = False
        '
        'cmsSkupiny
        '
        Me.cmsSkupiny.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmS_Oprav, Me.itmS_Pridej})
        Me.cmsSkupiny.Name = "cmsSkupiny"
        Me.cmsSkupiny.Size = New System.Drawing.Size(117, 48)
        '
        'itmS_Oprav
        '
        Me.itmS_Oprav.Name = "itmS_Oprav"
        Me.itmS_Oprav.Size = New System.Drawing.Size(116, 22)
        Me.itmS_Oprav.Text = "Oprav"
        '
        'itmS_Pridej
        '
        Me.itmS_Pridej.Name = "itmS_Pridej"
        Me.itmS_Pridej.Size = New System.Drawing.Size(116, 22)
        Me.itmS_Pridej.Text = "Přidej"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.AutoSize = True
        Me.btnSave.Enabled = False
        Me.btnSave.Location = New System.Drawing.Point(584, 582)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(79, 30)
        Me.btnSave.TabIndex = 22
        Me.btnSave.Text = "Uložit"
        Me.ToolTip1.SetToolTip(Me.btnSave, "Uloží nastavení a ukončí formulář")
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'ZkratkaDataGridViewTextBoxColumn
        '
        Me.ZkratkaDataGridViewTextBoxColumn.DataPropertyName = "Zkratka"
        Me.ZkratkaDataGridViewTextBoxColumn.HeaderText = "Zkratka"
        Me.ZkratkaDataGridViewTextBoxColumn.Name = "ZkratkaDataGridViewTextBoxColumn"
        Me.ZkratkaDataGridViewTextBoxColumn.Width = 150
        '
        'PopisDataGridViewTextBoxColumn
        '
        Me.PopisDataGridViewTextBoxColumn.DataPropertyName = "Popis"
        Me.PopisDataGridViewTextBoxColumn.HeaderText = "Popis"
        Me.PopisDataGridViewTextBoxColumn.Name = "PopisDataGridViewTextBoxColumn"
        Me.PopisDataGridViewTextBoxColumn.Width = 430
        '
        'ColorDataGridViewTextBoxColumn
        '
        Me.ColorDataGridViewTextBoxColumn.DataPropertyName = "Color"
        Me.ColorDataGridViewTextBoxColumn.HeaderText = "Color"
        Me.ColorDataGridViewTextBoxColumn.Name = "ColorDataGridViewTextBoxColumn"
        '
        'IdtblKartyDataGridViewTextBoxColumn
        '
        Me.IdtblKartyDataGridViewTextBoxColumn.DataPropertyName = "Id_tblKarty"
        Me.IdtblKartyDataGridViewTextBoxColumn.HeaderText = "Id_tblKarty"
        Me.IdtblKartyDataGridViewTextBoxColumn.Name = "IdtblKartyDataGridViewTextBoxColumn"
        '
        'StatusDataGridViewTextBoxColumn
        '
        Me.StatusDataGridViewTextBoxColumn.DataPropertyName = "Status"
        Me.StatusDataGridViewTextBoxColumn.HeaderText = "Status"
        Me.StatusDataGridViewTextBoxColumn.Name = "StatusDataGridViewTextBoxColumn"
        '
        'IdtblSkupinyDataGridViewTextBoxColumn1
        '
        Me.IdtblSkupinyDataGridViewTextBoxColumn1.DataPropertyName = "Id_tblSkupiny"
        Me.IdtblSkupinyDataGridViewTextBoxColumn1.HeaderText = "Id_tblSkupiny"
        Me.IdtblSkupinyDataGridViewTextBoxColumn1.Name = "IdtblSkupinyDataGridViewTextBoxColumn1"
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'frmParams
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(667, 615)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnSave)
        Me.Font = New System.Drawing.Font("Courier New", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmParams"
        Me.Text = "Parametry pro EET"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.nudTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.nudResend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.grdKarty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsKarty.ResumeLayout(False)
        CType(Me.bsKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtsParametry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsSkupiny.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents prntDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtID_Provoz As System.Windows.Forms.TextBox
    Friend WithEvents lblID_Provozovny As System.Windows.Forms.Label
    Friend WithEvents txtID_Pokl As System.Windows.Forms.TextBox
    Friend WithEvents nudTimeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkPlayGroung As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblID_Pokladny As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblPlayGround As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtCertifikat As System.Windows.Forms.TextBox
    Friend WithEvents btnCertifikat As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblCertifikat As System.Windows.Forms.Label
    Friend WithEvents cmbPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rbtVertical As System.Windows.Forms.RadioButton
    Friend WithEvents rbtHorizontal As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chkP10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkP9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkP8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkP7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkP6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkP5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkP4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkP3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkP2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkP1 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents chkBigInterface As System.Windows.Forms.CheckBox
    Friend WithEvents txtUctenkaHeader As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtUctenkaFooter As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ZkratkaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PopisDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grdSkupiny As EvlaRex.clsDataGrid
    Friend WithEvents grdKarty As EvlaRex.clsDataGrid
    Friend WithEvents IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SkupinaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmsKarty As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents itmPridej As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmOprav As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmZrus As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents DtsParametry As EvlaRex.dtsEET
    Friend WithEvents cmsSkupiny As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents itmS_Oprav As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmS_Pridej As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmZmena As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ColorDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdtblKartyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdtblSkupinyDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZkratkaDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PopisDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdtblSkupinyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bsKarty As System.Windows.Forms.BindingSource
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents nudResend As System.Windows.Forms.NumericUpDown
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ColorDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AreaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValueDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZkratkaDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PopisDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdtblKartyDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdtblSkupinyDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStatus As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
