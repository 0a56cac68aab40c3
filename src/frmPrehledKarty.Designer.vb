<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrehledKarty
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrehledKarty))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.txtCard = New EvlaRex.NumericBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblObdobi = New System.Windows.Forms.Label
        Me.cmbObdobi = New System.Windows.Forms.ComboBox
        Me.lblDen = New System.Windows.Forms.Label
        Me.cmbDen = New System.Windows.Forms.ComboBox
        Me.btnTisk = New System.Windows.Forms.Button
        Me.txtCash = New EvlaRex.NumericBox
        Me.ClsDataGrid1 = New EvlaRex.clsDataGrid
        Me.KodDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ObblastDPHDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NazevDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MnozstviDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TrzbaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DtsPrehled = New EvlaRex.dtsEET
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.ClsDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtsPrehled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ClsDataGrid1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(839, 395)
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
        Me.TableLayoutPanel2.Controls.Add(Me.txtCard, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblObdobi, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbObdobi, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblDen, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbDen, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnTisk, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtCash, 1, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(4, 4)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(831, 72)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'txtCard
        '
        Me.txtCard.DecimalDigits = 2
        Me.txtCard.Enabled = False
        Me.txtCard.Location = New System.Drawing.Point(387, 43)
        Me.txtCard.Name = "txtCard"
        Me.txtCard.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCard.Size = New System.Drawing.Size(132, 27)
        Me.txtCard.TabIndex = 9
        Me.txtCard.Text = "0,00"
        Me.txtCard.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(310, 40)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 32)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Kartou"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(65, 40)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 32)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Hotově"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblObdobi
        '
        Me.lblObdobi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblObdobi.AutoSize = True
        Me.lblObdobi.Location = New System.Drawing.Point(5, 0)
        Me.lblObdobi.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblObdobi.Name = "lblObdobi"
        Me.lblObdobi.Size = New System.Drawing.Size(129, 40)
        Me.lblObdobi.TabIndex = 1
        Me.lblObdobi.Text = "Období tržby"
        Me.lblObdobi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbObdobi
        '
        Me.cmbObdobi.FormattingEnabled = True
        Me.cmbObdobi.Location = New System.Drawing.Point(142, 3)
        Me.cmbObdobi.Name = "cmbObdobi"
        Me.cmbObdobi.Size = New System.Drawing.Size(132, 28)
        Me.cmbObdobi.Sorted = True
        Me.cmbObdobi.TabIndex = 2
        '
        'lblDen
        '
        Me.lblDen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDen.AutoSize = True
        Me.lblDen.Location = New System.Drawing.Point(281, 0)
        Me.lblDen.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDen.Name = "lblDen"
        Me.lblDen.Size = New System.Drawing.Size(99, 40)
        Me.lblDen.TabIndex = 3
        Me.lblDen.Text = "Den tržby"
        Me.lblDen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbDen
        '
        Me.cmbDen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbDen.FormattingEnabled = True
        Me.cmbDen.Location = New System.Drawing.Point(387, 3)
        Me.cmbDen.Name = "cmbDen"
        Me.cmbDen.Size = New System.Drawing.Size(104, 28)
        Me.cmbDen.Sorted = True
        Me.cmbDen.TabIndex = 4
        '
        'btnTisk
        '
        Me.btnTisk.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnTisk.Location = New System.Drawing.Point(689, 3)
        Me.btnTisk.Name = "btnTisk"
        Me.btnTisk.Size = New System.Drawing.Size(139, 34)
        Me.btnTisk.TabIndex = 5
        Me.btnTisk.Text = "Button1"
        Me.btnTisk.UseVisualStyleBackColor = True
        Me.btnTisk.Visible = False
        '
        'txtCash
        '
        Me.txtCash.DecimalDigits = 2
        Me.txtCash.Enabled = False
        Me.txtCash.Location = New System.Drawing.Point(142, 43)
        Me.txtCash.Name = "txtCash"
        Me.txtCash.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCash.Size = New System.Drawing.Size(132, 27)
        Me.txtCash.TabIndex = 7
        Me.txtCash.Text = "0,00"
        Me.txtCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClsDataGrid1
        '
        Me.ClsDataGrid1.AllowUserToAddRows = False
        Me.ClsDataGrid1.AllowUserToDeleteRows = False
        Me.ClsDataGrid1.AutoGenerateColumns = False
        Me.ClsDataGrid1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.ClsDataGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ClsDataGrid1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.KodDataGridViewTextBoxColumn, Me.ObblastDPHDataGridViewTextBoxColumn, Me.NazevDataGridViewTextBoxColumn, Me.MnozstviDataGridViewTextBoxColumn, Me.TrzbaDataGridViewTextBoxColumn})
        Me.ClsDataGrid1.DataMember = "tblPohybDenni"
        Me.ClsDataGrid1.DataSource = Me.DtsPrehled
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Courier New", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ClsDataGrid1.DefaultCellStyle = DataGridViewCellStyle1
        Me.ClsDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClsDataGrid1.Location = New System.Drawing.Point(3, 83)
        Me.ClsDataGrid1.Name = "ClsDataGrid1"
        Me.ClsDataGrid1.ReadOnly = True
        Me.ClsDataGrid1.RowHeadersVisible = False
        Me.ClsDataGrid1.RowTemplate.Height = 24
        Me.ClsDataGrid1.Size = New System.Drawing.Size(833, 309)
        Me.ClsDataGrid1.TabIndex = 1
        '
        'KodDataGridViewTextBoxColumn
        '
        Me.KodDataGridViewTextBoxColumn.DataPropertyName = "Kod"
        Me.KodDataGridViewTextBoxColumn.HeaderText = "Kód"
        Me.KodDataGridViewTextBoxColumn.Name = "KodDataGridViewTextBoxColumn"
        Me.KodDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ObblastDPHDataGridViewTextBoxColumn
        '
        Me.ObblastDPHDataGridViewTextBoxColumn.DataPropertyName = "ObblastDPH"
        Me.ObblastDPHDataGridViewTextBoxColumn.HeaderText = "DPH pro EET"
        Me.ObblastDPHDataGridViewTextBoxColumn.Name = "ObblastDPHDataGridViewTextBoxColumn"
        Me.ObblastDPHDataGridViewTextBoxColumn.ReadOnly = True
        Me.ObblastDPHDataGridViewTextBoxColumn.Width = 150
        '
        'NazevDataGridViewTextBoxColumn
        '
        Me.NazevDataGridViewTextBoxColumn.DataPropertyName = "Nazev"
        Me.NazevDataGridViewTextBoxColumn.HeaderText = "Popis"
        Me.NazevDataGridViewTextBoxColumn.Name = "NazevDataGridViewTextBoxColumn"
        Me.NazevDataGridViewTextBoxColumn.ReadOnly = True
        Me.NazevDataGridViewTextBoxColumn.Width = 250
        '
        'MnozstviDataGridViewTextBoxColumn
        '
        Me.MnozstviDataGridViewTextBoxColumn.DataPropertyName = "Mnozstvi"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N3"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.MnozstviDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.MnozstviDataGridViewTextBoxColumn.HeaderText = "Celkem MJ"
        Me.MnozstviDataGridViewTextBoxColumn.Name = "MnozstviDataGridViewTextBoxColumn"
        Me.MnozstviDataGridViewTextBoxColumn.ReadOnly = True
        Me.MnozstviDataGridViewTextBoxColumn.Width = 150
        '
        'TrzbaDataGridViewTextBoxColumn
        '
        Me.TrzbaDataGridViewTextBoxColumn.DataPropertyName = "Trzba"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.TrzbaDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.TrzbaDataGridViewTextBoxColumn.HeaderText = "Celkem Kč"
        Me.TrzbaDataGridViewTextBoxColumn.Name = "TrzbaDataGridViewTextBoxColumn"
        Me.TrzbaDataGridViewTextBoxColumn.ReadOnly = True
        Me.TrzbaDataGridViewTextBoxColumn.Width = 150
        '
        'DtsPrehled
        '
        Me.DtsPrehled.DataSetName = "dtsEET"
        Me.DtsPrehled.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'frmPrehledKarty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(839, 395)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Courier New", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrehledKarty"
        Me.Text = "Přehled prodaného zboží"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.ClsDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtsPrehled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DtsPrehled As EvlaRex.dtsEET
    Friend WithEvents cmbObdobi As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDen As System.Windows.Forms.ComboBox
    Public WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents lblObdobi As System.Windows.Forms.Label
    Public WithEvents lblDen As System.Windows.Forms.Label
    Public WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ClsDataGrid1 As EvlaRex.clsDataGrid
    Friend WithEvents KodDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ObblastDPHDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NazevDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MnozstviDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrzbaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnTisk As System.Windows.Forms.Button
    Friend WithEvents txtCard As EvlaRex.NumericBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCash As EvlaRex.NumericBox
End Class
