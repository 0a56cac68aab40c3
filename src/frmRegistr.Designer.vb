<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistr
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegistr))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtGUID = New EvlaRex.MyTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFirma = New EvlaRex.MyTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtICO = New EvlaRex.MyTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDIC = New EvlaRex.MyTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtEmail = New EvlaRex.MyTextBox()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkBig = New System.Windows.Forms.CheckBox()
        Me.txtSidloUlice = New EvlaRex.MyTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtSidloPSC = New EvlaRex.MyTextBox()
        Me.txtSidloMesto = New EvlaRex.MyTextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(229, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Sériové číslo programu"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 36.95346!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 63.04654!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtGUID, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFirma, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtICO, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDIC, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtEmail, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSend, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.chkBig, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtSidloUlice, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtSidloPSC, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtSidloMesto, 1, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 10
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(699, 441)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'txtGUID
        '
        Me.txtGUID.Enabled = False
        Me.txtGUID.Location = New System.Drawing.Point(261, 3)
        Me.txtGUID.Name = "txtGUID"
        Me.txtGUID.Size = New System.Drawing.Size(430, 26)
        Me.txtGUID.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Název firmy"
        '
        'txtFirma
        '
        Me.txtFirma.Location = New System.Drawing.Point(261, 33)
        Me.txtFirma.Multiline = True
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.Size = New System.Drawing.Size(430, 84)
        Me.txtFirma.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtFirma, "Úplný název firmy pro kterou bude program registrován")
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.Location = New System.Drawing.Point(3, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(179, 30)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Sídlo firmy ulice"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 210)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 20)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "IČO"
        '
        'txtICO
        '
        Me.txtICO.Location = New System.Drawing.Point(261, 213)
        Me.txtICO.Name = "txtICO"
        Me.txtICO.Size = New System.Drawing.Size(213, 26)
        Me.txtICO.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.txtICO, "IČO firmy ")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 240)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 20)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "DIČ"
        '
        'txtDIC
        '
        Me.txtDIC.Location = New System.Drawing.Point(261, 243)
        Me.txtDIC.Name = "txtDIC"
        Me.txtDIC.Size = New System.Drawing.Size(213, 26)
        Me.txtDIC.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.txtDIC, "Pokud jste plátce DPH uveďte vaše DIČ")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 270)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 20)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "E-mail"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(261, 273)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(430, 26)
        Me.txtEmail.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.txtEmail, "E-mail pro komunikaci na který bude odeslána faktura")
        '
        'btnSend
        '
        Me.btnSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSend.Enabled = False
        Me.btnSend.Image = CType(resources.GetObject("btnSend.Image"), System.Drawing.Image)
        Me.btnSend.Location = New System.Drawing.Point(469, 369)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(227, 69)
        Me.btnSend.TabIndex = 18
        Me.btnSend.Text = "Odeslat žádost"
        Me.btnSend.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnSend, "Odešle žádost o registraci programu." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(pokud nebude program regis" & _
                "trován není přístupné provozní prostředí)")
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 300)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(159, 20)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Rozšířený režim"
        '
        'chkBig
        '
        Me.chkBig.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkBig.AutoSize = True
        Me.chkBig.Location = New System.Drawing.Point(261, 303)
        Me.chkBig.Name = "chkBig"
        Me.chkBig.Size = New System.Drawing.Size(18, 24)
        Me.chkBig.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.chkBig, "Pokud chcete zaregistrovat plný režim programu zaškrtněte toto políčko")
        Me.chkBig.UseVisualStyleBackColor = True
        '
        'txtSidloUlice
        '
        Me.txtSidloUlice.Location = New System.Drawing.Point(261, 123)
        Me.txtSidloUlice.Name = "txtSidloUlice"
        Me.txtSidloUlice.Size = New System.Drawing.Size(430, 26)
        Me.txtSidloUlice.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtSidloUlice, "Ulice sídla firma")
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.Location = New System.Drawing.Point(3, 150)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(179, 30)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Sídlo firmy PSC"
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.Location = New System.Drawing.Point(3, 180)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(179, 30)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Sídlo firmy Obec"
        '
        'txtSidloPSC
        '
        Me.txtSidloPSC.Location = New System.Drawing.Point(261, 153)
        Me.txtSidloPSC.Name = "txtSidloPSC"
        Me.txtSidloPSC.Size = New System.Drawing.Size(86, 26)
        Me.txtSidloPSC.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtSidloPSC, "Směrovací číslo sídla firmy")
        '
        'txtSidloMesto
        '
        Me.txtSidloMesto.Location = New System.Drawing.Point(261, 183)
        Me.txtSidloMesto.Name = "txtSidloMesto"
        Me.txtSidloMesto.Size = New System.Drawing.Size(430, 26)
        Me.txtSidloMesto.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txtSidloMesto, "Obec sídla firma")
        '
        'frmRegistr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(699, 441)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Courier New", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegistr"
        Me.Text = "Žádost o registraci programu EET"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtGUID As EvlaRex.MyTextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtFirma As EvlaRex.MyTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSidloUlice As EvlaRex.MyTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtICO As EvlaRex.MyTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDIC As EvlaRex.MyTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As EvlaRex.MyTextBox
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkBig As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSidloPSC As EvlaRex.MyTextBox
    Friend WithEvents txtSidloMesto As EvlaRex.MyTextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
