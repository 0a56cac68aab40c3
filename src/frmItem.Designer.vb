<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmItem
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmItem))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbBarva = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnTlacitko = New System.Windows.Forms.Button()
        Me.pnlKarta = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmbArea = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtValue = New EvlaRex.NumericBox()
        Me.txtNazev = New EvlaRex.MyTextBox()
        Me.txtPopis = New EvlaRex.MyTextBox()
        Me.pnlArea = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtSkupinaNazev = New EvlaRex.MyTextBox()
        Me.txtSkupinaPopis = New EvlaRex.MyTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnStorno = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.hlpItem = New System.Windows.Forms.HelpProvider()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.pnlKarta.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.pnlArea.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Barva tlačítka"
        '
        'cmbBarva
        '
        Me.cmbBarva.FormattingEnabled = True
        Me.cmbBarva.Location = New System.Drawing.Point(178, 3)
        Me.cmbBarva.Name = "cmbBarva"
        Me.cmbBarva.Size = New System.Drawing.Size(179, 26)
        Me.cmbBarva.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.cmbBarva, "Definuje barvu tlačítka na hlavním panelu")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(169, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Oblast tržby EET"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlKarta, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlArea, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnStorno, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSave, 1, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(798, 296)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.Controls.Add(Me.btnTlacitko, 1, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(591, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(200, 155)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'btnTlacitko
        '
        Me.btnTlacitko.Location = New System.Drawing.Point(53, 28)
        Me.btnTlacitko.Name = "btnTlacitko"
        Me.btnTlacitko.Size = New System.Drawing.Size(100, 100)
        Me.btnTlacitko.TabIndex = 1
        Me.btnTlacitko.TabStop = False
        Me.btnTlacitko.Text = "Button1"
        Me.btnTlacitko.UseVisualStyleBackColor = True
        '
        'pnlKarta
        '
        Me.pnlKarta.Controls.Add(Me.TableLayoutPanel2)
        Me.pnlKarta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlKarta.Location = New System.Drawing.Point(3, 3)
        Me.pnlKarta.Name = "pnlKarta"
        Me.pnlKarta.Size = New System.Drawing.Size(582, 155)
        Me.pnlKarta.TabIndex = 2
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.Controls.Add(Me.cmbArea, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbBarva, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtValue, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtNazev, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txtPopis, 1, 4)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(582, 155)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'cmbArea
        '
        Me.cmbArea.FormattingEnabled = True
        Me.cmbArea.Location = New System.Drawing.Point(178, 33)
        Me.cmbArea.Name = "cmbArea"
        Me.cmbArea.Size = New System.Drawing.Size(401, 26)
        Me.cmbArea.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.cmbArea, "Oblast tržby podle zákona o EET")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(149, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Popis tlačítka"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(149, 20)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Název tlačítka"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(159, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Účtovaná částka"
        '
        'txtValue
        '
        Me.txtValue.DecimalDigits = 2
        Me.txtValue.Location = New System.Drawing.Point(178, 63)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtValue.Size = New System.Drawing.Size(179, 26)
        Me.txtValue.TabIndex = 5
        Me.txtValue.Text = "0,00"
        Me.txtValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtValue, "Účtovaná částka." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(pokud je uvedena, budete po stlačení tlačítka zadávat počet kusů, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pokud bude nulová budete zadávat celkovou ča" & _
                "stku)")
        '
        'txtNazev
        '
        Me.txtNazev.Location = New System.Drawing.Point(178, 93)
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.Size = New System.Drawing.Size(179, 26)
        Me.txtNazev.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.txtNazev, "Text který bude zobrazen na tlačítku")
        '
        'txtPopis
        '
        Me.txtPopis.Location = New System.Drawing.Point(178, 123)
        Me.txtPopis.Name = "txtPopis"
        Me.txtPopis.Size = New System.Drawing.Size(401, 26)
        Me.txtPopis.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtPopis, "Popis a tlačítka a text na účtence")
        '
        'pnlArea
        '
        Me.pnlArea.Controls.Add(Me.TableLayoutPanel4)
        Me.pnlArea.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlArea.Location = New System.Drawing.Point(3, 164)
        Me.pnlArea.Name = "pnlArea"
        Me.pnlArea.Size = New System.Drawing.Size(582, 68)
        Me.pnlArea.TabIndex = 3
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.89691!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.10309!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label6, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.txtSkupinaNazev, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.txtSkupinaPopis, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label7, 0, 1)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(582, 100)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(139, 20)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Název skupiny"
        '
        'txtSkupinaNazev
        '
        Me.txtSkupinaNazev.Location = New System.Drawing.Point(177, 3)
        Me.txtSkupinaNazev.Name = "txtSkupinaNazev"
        Me.txtSkupinaNazev.Size = New System.Drawing.Size(179, 26)
        Me.txtSkupinaNazev.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtSkupinaNazev, "Text který bude zobrazen na přepínacím tlačítku.")
        '
        'txtSkupinaPopis
        '
        Me.txtSkupinaPopis.Location = New System.Drawing.Point(177, 33)
        Me.txtSkupinaPopis.Name = "txtSkupinaPopis"
        Me.txtSkupinaPopis.Size = New System.Drawing.Size(402, 26)
        Me.txtSkupinaPopis.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txtSkupinaPopis, "Úplný popis skupiny zboží.")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 20)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Popis skupiny"
        '
        'btnStorno
        '
        Me.btnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.hlpItem.SetHelpString(Me.btnStorno, "Ukončí formulář a ponechá původní data")
        Me.btnStorno.Image = CType(resources.GetObject("btnStorno.Image"), System.Drawing.Image)
        Me.btnStorno.Location = New System.Drawing.Point(3, 238)
        Me.btnStorno.Name = "btnStorno"
        Me.hlpItem.SetShowHelp(Me.btnStorno, True)
        Me.btnStorno.Size = New System.Drawing.Size(130, 55)
        Me.btnStorno.TabIndex = 4
        Me.btnStorno.Text = "Zruš"
        Me.btnStorno.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnStorno, "Zruší provedené změny a ukončí formulář")
        Me.btnStorno.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Enabled = False
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(648, 238)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(147, 55)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "Ulož"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnSave, "Zapíše uvedené změny a ukončí formulář")
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'frmItem
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnStorno
        Me.ClientSize = New System.Drawing.Size(798, 296)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Courier New", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmItem"
        Me.Text = "Definice tlačítek"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.pnlKarta.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.pnlArea.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbBarva As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbArea As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtValue As EvlaRex.NumericBox
    Friend WithEvents txtNazev As EvlaRex.MyTextBox
    Friend WithEvents txtPopis As EvlaRex.MyTextBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnTlacitko As System.Windows.Forms.Button
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents pnlKarta As System.Windows.Forms.Panel
    Friend WithEvents pnlArea As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSkupinaNazev As EvlaRex.MyTextBox
    Friend WithEvents txtSkupinaPopis As EvlaRex.MyTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnStorno As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents hlpItem As System.Windows.Forms.HelpProvider
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
