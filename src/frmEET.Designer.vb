Partial Class frmEET
    Inherits System.Windows.Forms.Form

    'Poznámka: následující procedura je vyžadována Návrhářem formulářů systému Windows
    'Můžete ji upravovat v Návrháři formulářů systému Windows.  
    'Neupravujte ji v editoru zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEET))
        Me.pnlSmall = New System.Windows.Forms.Panel
        Me.grpIdentifikace = New System.Windows.Forms.GroupBox
        Me.lblPorad_cis = New System.Windows.Forms.Label
        Me.lblID_pokl = New System.Windows.Forms.Label
        Me.lblID_Provoz = New System.Windows.Forms.Label
        Me.lblDic_popl = New System.Windows.Forms.Label
        Me.grpFinance = New System.Windows.Forms.GroupBox
        Me.lblCerp_zuct = New System.Windows.Forms.Label
        Me.lblUrceno_cerp_zuct = New System.Windows.Forms.Label
        Me.lblPouzit_zboz3 = New System.Windows.Forms.Label
        Me.lblPouzit_zboz2 = New System.Windows.Forms.Label
        Me.lblPouzit_zboz1 = New System.Windows.Forms.Label
        Me.lblCest_Sluz = New System.Windows.Forms.Label
        Me.lblS_Dani1 = New System.Windows.Forms.Label
        Me.lblZakl_nepodl_dph = New System.Windows.Forms.Label
        Me.lblS_Dani2 = New System.Windows.Forms.Label
        Me.lblS_Dani3 = New System.Windows.Forms.Label
        Me.grpMFCR = New System.Windows.Forms.GroupBox
        Me.lblCelk_trzba = New System.Windows.Forms.Label
        Me.lblFIK = New System.Windows.Forms.Label
        Me.lblBKP = New System.Windows.Forms.Label
        Me.ToolTipsStandard = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnStorno = New System.Windows.Forms.Button
        Me.btnPrev = New System.Windows.Forms.Button
        Me.btnOdeslatBig = New System.Windows.Forms.Button
        Me.btnStav = New System.Windows.Forms.Button
        Me.btnVklad = New System.Windows.Forms.Button
        Me.btnVyber = New System.Windows.Forms.Button
        Me.btnZprava = New System.Windows.Forms.Button
        Me.tmrDatum = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.Worker = New System.ComponentModel.BackgroundWorker
        Me.pnlBig = New System.Windows.Forms.Panel
        Me.pnlButtonZasuvka = New System.Windows.Forms.Panel
        Me.pnlButtonProdeje = New System.Windows.Forms.Panel
        Me.btnHotove = New System.Windows.Forms.Button
        Me.btnKartou = New System.Windows.Forms.Button
        Me.pnlPlatbaCard = New System.Windows.Forms.Panel
        Me.pnlPlatbaCash = New System.Windows.Forms.Panel
        Me.grpButtons = New System.Windows.Forms.GroupBox
        Me.grpUctenka = New System.Windows.Forms.GroupBox
        Me.mnuMain = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.itmRezim = New System.Windows.Forms.ToolStripMenuItem
        Me.itmParams = New System.Windows.Forms.ToolStripMenuItem
        Me.itmPrehled = New System.Windows.Forms.ToolStripMenuItem
        Me.itmKarty = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusConnected = New System.Windows.Forms.ToolStripStatusLabel
        Me.STATUS = New System.Windows.Forms.StatusStrip
        Me.itmDat_trzby = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblProstredi = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblRezim = New System.Windows.Forms.ToolStripStatusLabel
        Me.tmrResend = New System.Windows.Forms.Timer(Me.components)
        Me.DtsMain = New EvlaRex.dtsEET
        Me.txtTrzba = New EvlaRex.NumericBox
        Me.txtUctenka = New EvlaRex.MyTextBox
        Me.txtPorad_cis = New EvlaRex.MyTextBox
        Me.txtID_Pokl = New EvlaRex.MyTextBox
        Me.txtDic_popl = New EvlaRex.MyTextBox
        Me.txtID_Provoz = New EvlaRex.MyTextBox
        Me.txtCerp_zuct = New EvlaRex.NumericBox
        Me.txtUrceno_cerp_zuct = New EvlaRex.NumericBox
        Me.txtPouzit_zboz3 = New EvlaRex.NumericBox
        Me.txtPouzit_zboz2 = New EvlaRex.NumericBox
        Me.txtPouzit_zboz1 = New EvlaRex.NumericBox
        Me.txtCest_Sluz = New EvlaRex.NumericBox
        Me.txtZakl_nepodl_dph = New EvlaRex.NumericBox
        Me.txtS_Dani1 = New EvlaRex.NumericBox
        Me.txtS_Dani2 = New EvlaRex.NumericBox
        Me.txtS_Dani3 = New EvlaRex.NumericBox
        Me.btnOdeslat = New EvlaRex.SendButton
        Me.txtCelk_trzba = New EvlaRex.NumericBox
        Me.txtFIK = New EvlaRex.MyTextBox
        Me.txtBKP = New EvlaRex.MyTextBox
        Me.pnlSmall.SuspendLayout()
        Me.grpIdentifikace.SuspendLayout()
        Me.grpFinance.SuspendLayout()
        Me.grpMFCR.SuspendLayout()
        Me.pnlBig.SuspendLayout()
        Me.pnlButtonZasuvka.SuspendLayout()
        Me.pnlButtonProdeje.SuspendLayout()
        Me.grpUctenka.SuspendLayout()
        Me.mnuMain.SuspendLayout()
        Me.STATUS.SuspendLayout()
        CType(Me.DtsMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlSmall
        '
        Me.pnlSmall.Controls.Add(Me.grpIdentifikace)
        Me.pnlSmall.Controls.Add(Me.grpFinance)
        Me.pnlSmall.Controls.Add(Me.grpMFCR)
        Me.pnlSmall.Location = New System.Drawing.Point(1100, 30)
        Me.pnlSmall.Name = "pnlSmall"
        Me.pnlSmall.Size = New System.Drawing.Size(546, 617)
        Me.pnlSmall.TabIndex = 34
        '
        'grpIdentifikace
        '
        Me.grpIdentifikace.Controls.Add(Me.txtPorad_cis)
        Me.grpIdentifikace.Controls.Add(Me.lblPorad_cis)
        Me.grpIdentifikace.Controls.Add(Me.txtID_Pokl)
        Me.grpIdentifikace.Controls.Add(Me.txtDic_popl)
        Me.grpIdentifikace.Controls.Add(Me.lblID_pokl)
        Me.grpIdentifikace.Controls.Add(Me.lblID_Provoz)
        Me.grpIdentifikace.Controls.Add(Me.txtID_Provoz)
        Me.grpIdentifikace.Controls.Add(Me.lblDic_popl)
        Me.grpIdentifikace.Location = New System.Drawing.Point(0, 0)
        Me.grpIdentifikace.Name = "grpIdentifikace"
        Me.grpIdentifikace.Size = New System.Drawing.Size(546, 146)
        Me.grpIdentifikace.TabIndex = 19
        Me.grpIdentifikace.TabStop = False
        Me.grpIdentifikace.Text = "Identifikace účtenky"
        '
        'lblPorad_cis
        '
        Me.lblPorad_cis.AutoSize = True
        Me.lblPorad_cis.Location = New System.Drawing.Point(13, 115)
        Me.lblPorad_cis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPorad_cis.Name = "lblPorad_cis"
        Me.lblPorad_cis.Size = New System.Drawing.Size(139, 20)
        Me.lblPorad_cis.TabIndex = 18
        Me.lblPorad_cis.Text = "Číslo účtenky"
        '
        'lblID_pokl
        '
        Me.lblID_pokl.AutoSize = True
        Me.lblID_pokl.Location = New System.Drawing.Point(13, 58)
        Me.lblID_pokl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblID_pokl.Name = "lblID_pokl"
        Me.lblID_pokl.Size = New System.Drawing.Size(119, 20)
        Me.lblID_pokl.TabIndex = 14
        Me.lblID_pokl.Text = "ID pokladny"
        '
        'lblID_Provoz
        '
        Me.lblID_Provoz.AutoSize = True
        Me.lblID_Provoz.Location = New System.Drawing.Point(13, 28)
        Me.lblID_Provoz.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblID_Provoz.Name = "lblID_Provoz"
        Me.lblID_Provoz.Size = New System.Drawing.Size(139, 20)
        Me.lblID_Provoz.TabIndex = 12
        Me.lblID_Provoz.Text = "ID provozovny"
        '
        'lblDic_popl
        '
        Me.lblDic_popl.AutoSize = True
        Me.lblDic_popl.Location = New System.Drawing.Point(13, 86)
        Me.lblDic_popl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDic_popl.Name = "lblDic_popl"
        Me.lblDic_popl.Size = New System.Drawing.Size(39, 20)
        Me.lblDic_popl.TabIndex = 16
        Me.lblDic_popl.Text = "DIČ"
        '
        'grpFinance
        '
        Me.grpFinance.Controls.Add(Me.lblCerp_zuct)
        Me.grpFinance.Controls.Add(Me.txtCerp_zuct)
        Me.grpFinance.Controls.Add(Me.lblUrceno_cerp_zuct)
        Me.grpFinance.Controls.Add(Me.txtUrceno_cerp_zuct)
        Me.grpFinance.Controls.Add(Me.lblPouzit_zboz3)
        Me.grpFinance.Controls.Add(Me.txtPouzit_zboz3)
        Me.grpFinance.Controls.Add(Me.lblPouzit_zboz2)
        Me.grpFinance.Controls.Add(Me.txtPouzit_zboz2)
        Me.grpFinance.Controls.Add(Me.lblPouzit_zboz1)
        Me.grpFinance.Controls.Add(Me.txtPouzit_zboz1)
        Me.grpFinance.Controls.Add(Me.lblCest_Sluz)
        Me.grpFinance.Controls.Add(Me.txtCest_Sluz)
        Me.grpFinance.Controls.Add(Me.txtZakl_nepodl_dph)
        Me.grpFinance.Controls.Add(Me.lblS_Dani1)
        Me.grpFinance.Controls.Add(Me.txtS_Dani1)
        Me.grpFinance.Controls.Add(Me.lblZakl_nepodl_dph)
        Me.grpFinance.Controls.Add(Me.txtS_Dani2)
        Me.grpFinance.Controls.Add(Me.lblS_Dani2)
        Me.grpFinance.Controls.Add(Me.lblS_Dani3)
        Me.grpFinance.Controls.Add(Me.txtS_Dani3)
        Me.grpFinance.Location = New System.Drawing.Point(0, 152)
        Me.grpFinance.Name = "grpFinance"
        Me.grpFinance.Size = New System.Drawing.Size(546, 328)
        Me.grpFinance.TabIndex = 20
        Me.grpFinance.TabStop = False
        Me.grpFinance.Text = "Finanční údaje"
        '
        'lblCerp_zuct
        '
        Me.lblCerp_zuct.AutoSize = True
        Me.lblCerp_zuct.Location = New System.Drawing.Point(13, 298)
        Me.lblCerp_zuct.Name = "lblCerp_zuct"
        Me.lblCerp_zuct.Size = New System.Drawing.Size(259, 20)
        Me.lblCerp_zuct.TabIndex = 21
        Me.lblCerp_zuct.Text = "Částka následného čerpání"
        '
        'lblUrceno_cerp_zuct
        '
        Me.lblUrceno_cerp_zuct.AutoSize = True
        Me.lblUrceno_cerp_zuct.Location = New System.Drawing.Point(13, 268)
        Me.lblUrceno_cerp_zuct.Name = "lblUrceno_cerp_zuct"
        Me.lblUrceno_cerp_zuct.Size = New System.Drawing.Size(279, 20)
        Me.lblUrceno_cerp_zuct.TabIndex = 19
        Me.lblUrceno_cerp_zuct.Text = "Platby k následnému čerpání"
        '
        'lblPouzit_zboz3
        '
        Me.lblPouzit_zboz3.AutoSize = True
        Me.lblPouzit_zboz3.Location = New System.Drawing.Point(13, 238)
        Me.lblPouzit_zboz3.Name = "lblPouzit_zboz3"
        Me.lblPouzit_zboz3.Size = New System.Drawing.Size(279, 20)
        Me.lblPouzit_zboz3.TabIndex = 17
        Me.lblPouzit_zboz3.Text = "Použ.zboží 2. snížená sazba"
        '
        'lblPouzit_zboz2
        '
        Me.lblPouzit_zboz2.AutoSize = True
        Me.lblPouzit_zboz2.Location = New System.Drawing.Point(13, 208)
        Me.lblPouzit_zboz2.Name = "lblPouzit_zboz2"
        Me.lblPouzit_zboz2.Size = New System.Drawing.Size(279, 20)
        Me.lblPouzit_zboz2.TabIndex = 15
        Me.lblPouzit_zboz2.Text = "Použ.zboží 1. snížená sazba"
        '
        'lblPouzit_zboz1
        '
        Me.lblPouzit_zboz1.AutoSize = True
        Me.lblPouzit_zboz1.Location = New System.Drawing.Point(13, 178)
        Me.lblPouzit_zboz1.Name = "lblPouzit_zboz1"
        Me.lblPouzit_zboz1.Size = New System.Drawing.Size(259, 20)
        Me.lblPouzit_zboz1.TabIndex = 13
        Me.lblPouzit_zboz1.Text = "Použ.zboží základní sazba"
        '
        'lblCest_Sluz
        '
        Me.lblCest_Sluz.AutoSize = True
        Me.lblCest_Sluz.Location = New System.Drawing.Point(13, 148)
        Me.lblCest_Sluz.Name = "lblCest_Sluz"
        Me.lblCest_Sluz.Size = New System.Drawing.Size(159, 20)
        Me.lblCest_Sluz.TabIndex = 11
        Me.lblCest_Sluz.Text = "Cestovní služba"
        '
        'lblS_Dani1
        '
        Me.lblS_Dani1.AutoSize = True
        Me.lblS_Dani1.Location = New System.Drawing.Point(13, 58)
        Me.lblS_Dani1.Name = "lblS_Dani1"
        Me.lblS_Dani1.Size = New System.Drawing.Size(239, 20)
        Me.lblS_Dani1.TabIndex = 5
        Me.lblS_Dani1.Text = "Celkem v základni sazbě"
        '
        'lblZakl_nepodl_dph
        '
        Me.lblZakl_nepodl_dph.AutoSize = True
        Me.lblZakl_nepodl_dph.Location = New System.Drawing.Point(13, 28)
        Me.lblZakl_nepodl_dph.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblZakl_nepodl_dph.Name = "lblZakl_nepodl_dph"
        Me.lblZakl_nepodl_dph.Size = New System.Drawing.Size(89, 20)
        Me.lblZakl_nepodl_dph.TabIndex = 2
        Me.lblZakl_nepodl_dph.Text = "Bez daně"
        '
        'lblS_Dani2
        '
        Me.lblS_Dani2.AutoSize = True
        Me.lblS_Dani2.Location = New System.Drawing.Point(13, 88)
        Me.lblS_Dani2.Name = "lblS_Dani2"
        Me.lblS_Dani2.Size = New System.Drawing.Size(259, 20)
        Me.lblS_Dani2.TabIndex = 7
        Me.lblS_Dani2.Text = "Celkem v 1. snížené sazbě"
        '
        'lblS_Dani3
        '
        Me.lblS_Dani3.AutoSize = True
        Me.lblS_Dani3.Location = New System.Drawing.Point(13, 118)
        Me.lblS_Dani3.Name = "lblS_Dani3"
        Me.lblS_Dani3.Size = New System.Drawing.Size(259, 20)
        Me.lblS_Dani3.TabIndex = 9
        Me.lblS_Dani3.Text = "Celkem v 2. snížené sazbě"
        '
        'grpMFCR
        '
        Me.grpMFCR.Controls.Add(Me.btnOdeslat)
        Me.grpMFCR.Controls.Add(Me.txtCelk_trzba)
        Me.grpMFCR.Controls.Add(Me.txtFIK)
        Me.grpMFCR.Controls.Add(Me.lblCelk_trzba)
        Me.grpMFCR.Controls.Add(Me.lblFIK)
        Me.grpMFCR.Controls.Add(Me.lblBKP)
        Me.grpMFCR.Controls.Add(Me.txtBKP)
        Me.grpMFCR.Location = New System.Drawing.Point(0, 486)
        Me.grpMFCR.Name = "grpMFCR"
        Me.grpMFCR.Size = New System.Drawing.Size(546, 123)
        Me.grpMFCR.TabIndex = 28
        Me.grpMFCR.TabStop = False
        Me.grpMFCR.Text = "Komunikace"
        '
        'lblCelk_trzba
        '
        Me.lblCelk_trzba.AutoSize = True
        Me.lblCelk_trzba.Location = New System.Drawing.Point(16, 31)
        Me.lblCelk_trzba.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCelk_trzba.Name = "lblCelk_trzba"
        Me.lblCelk_trzba.Size = New System.Drawing.Size(59, 20)
        Me.lblCelk_trzba.TabIndex = 22
        Me.lblCelk_trzba.Text = "Tržba"
        '
        'lblFIK
        '
        Me.lblFIK.AutoSize = True
        Me.lblFIK.Location = New System.Drawing.Point(16, 91)
        Me.lblFIK.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFIK.Name = "lblFIK"
        Me.lblFIK.Size = New System.Drawing.Size(39, 20)
        Me.lblFIK.TabIndex = 25
        Me.lblFIK.Text = "FIK"
        '
        'lblBKP
        '
        Me.lblBKP.AutoSize = True
        Me.lblBKP.Location = New System.Drawing.Point(16, 61)
        Me.lblBKP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBKP.Name = "lblBKP"
        Me.lblBKP.Size = New System.Drawing.Size(39, 20)
        Me.lblBKP.TabIndex = 23
        Me.lblBKP.Text = "BKP"
        '
        'ToolTipsStandard
        '
        Me.ToolTipsStandard.IsBalloon = True
        '
        'btnNext
        '
        Me.btnNext.BackgroundImage = CType(resources.GetObject("btnNext.BackgroundImage"), System.Drawing.Image)
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNext.Location = New System.Drawing.Point(415, 0)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(200, 100)
        Me.btnNext.TabIndex = 32
        Me.ToolTipsStandard.SetToolTip(Me.btnNext, "Následující")
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnStorno
        '
        Me.btnStorno.BackgroundImage = CType(resources.GetObject("btnStorno.BackgroundImage"), System.Drawing.Image)
        Me.btnStorno.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnStorno.Location = New System.Drawing.Point(0, 0)
        Me.btnStorno.Name = "btnStorno"
        Me.btnStorno.Size = New System.Drawing.Size(100, 100)
        Me.btnStorno.TabIndex = 1
        Me.btnStorno.Text = "Zrušit"
        Me.ToolTipsStandard.SetToolTip(Me.btnStorno, "Zruší aktuální účtenku bez odeslání")
        Me.btnStorno.UseVisualStyleBackColor = True
        '
        'btnPrev
        '
        Me.btnPrev.BackgroundImage = CType(resources.GetObject("btnPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPrev.Location = New System.Drawing.Point(0, 0)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(200, 100)
        Me.btnPrev.TabIndex = 31
        Me.ToolTipsStandard.SetToolTip(Me.btnPrev, "Předcházející")
        Me.btnPrev.UseVisualStyleBackColor = True
        '
        'btnOdeslatBig
        '
        Me.btnOdeslatBig.BackgroundImage = CType(resources.GetObject("btnOdeslatBig.BackgroundImage"), System.Drawing.Image)
        Me.btnOdeslatBig.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnOdeslatBig.Location = New System.Drawing.Point(330, 0)
        Me.btnOdeslatBig.Name = "btnOdeslatBig"
        Me.btnOdeslatBig.Size = New System.Drawing.Size(100, 100)
        Me.btnOdeslatBig.TabIndex = 0
        Me.btnOdeslatBig.Text = "Odeslat" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "na MFCR"
        Me.ToolTipsStandard.SetToolTip(Me.btnOdeslatBig, "Ukončí prodejku a odešle údaje o tržbě na MFCR")
        Me.btnOdeslatBig.UseVisualStyleBackColor = True
        '
        'btnStav
        '
        Me.btnStav.BackgroundImage = CType(resources.GetObject("btnStav.BackgroundImage"), System.Drawing.Image)
        Me.btnStav.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnStav.Location = New System.Drawing.Point(0, 0)
        Me.btnStav.Name = "btnStav"
        Me.btnStav.Size = New System.Drawing.Size(100, 100)
        Me.btnStav.TabIndex = 38
        Me.btnStav.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Stav"
        Me.ToolTipsStandard.SetToolTip(Me.btnStav, "Zobrazí aktuální stav hotovosti v pokladně")
        Me.btnStav.UseVisualStyleBackColor = True
        '
        'btnVklad
        '
        Me.btnVklad.BackgroundImage = CType(resources.GetObject("btnVklad.BackgroundImage"), System.Drawing.Image)
        Me.btnVklad.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnVklad.Location = New System.Drawing.Point(110, 0)
        Me.btnVklad.Name = "btnVklad"
        Me.btnVklad.Size = New System.Drawing.Size(100, 100)
        Me.btnVklad.TabIndex = 39
        Me.btnVklad.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Vklad"
        Me.ToolTipsStandard.SetToolTip(Me.btnVklad, "Vklad hotovosti do pokladny")
        Me.btnVklad.UseVisualStyleBackColor = True
        '
        'btnVyber
        '
        Me.btnVyber.BackgroundImage = CType(resources.GetObject("btnVyber.BackgroundImage"), System.Drawing.Image)
        Me.btnVyber.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnVyber.Location = New System.Drawing.Point(220, 0)
        Me.btnVyber.Name = "btnVyber"
        Me.btnVyber.Size = New System.Drawing.Size(100, 100)
        Me.btnVyber.TabIndex = 40
        Me.btnVyber.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Výběr"
        Me.ToolTipsStandard.SetToolTip(Me.btnVyber, "Výběr hotovosti z pokladny")
        Me.btnVyber.UseVisualStyleBackColor = True
        '
        'btnZprava
        '
        Me.btnZprava.BackgroundImage = CType(resources.GetObject("btnZprava.BackgroundImage"), System.Drawing.Image)
        Me.btnZprava.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnZprava.Location = New System.Drawing.Point(330, 0)
        Me.btnZprava.Name = "btnZprava"
        Me.btnZprava.Size = New System.Drawing.Size(100, 100)
        Me.btnZprava.TabIndex = 41
        Me.btnZprava.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tisk zprávy"
        Me.ToolTipsStandard.SetToolTip(Me.btnZprava, "Tisk denního přehledu")
        Me.btnZprava.UseVisualStyleBackColor = True
        '
        'tmrDatum
        '
        Me.tmrDatum.Enabled = True
        Me.tmrDatum.Interval = 1000
        '
        'ToolTips
        '
        Me.ToolTips.IsBalloon = True
        '
        'pnlBig
        '
        Me.pnlBig.Controls.Add(Me.pnlButtonZasuvka)
        Me.pnlBig.Controls.Add(Me.pnlButtonProdeje)
        Me.pnlBig.Controls.Add(Me.pnlPlatbaCard)
        Me.pnlBig.Controls.Add(Me.pnlPlatbaCash)
        Me.pnlBig.Controls.Add(Me.txtTrzba)
        Me.pnlBig.Controls.Add(Me.btnNext)
        Me.pnlBig.Controls.Add(Me.btnPrev)
        Me.pnlBig.Controls.Add(Me.grpButtons)
        Me.pnlBig.Controls.Add(Me.grpUctenka)
        Me.pnlBig.Location = New System.Drawing.Point(0, 30)
        Me.pnlBig.Name = "pnlBig"
        Me.pnlBig.Size = New System.Drawing.Size(1070, 635)
        Me.pnlBig.TabIndex = 36
        '
        'pnlButtonZasuvka
        '
        Me.pnlButtonZasuvka.Controls.Add(Me.btnZprava)
        Me.pnlButtonZasuvka.Controls.Add(Me.btnStav)
        Me.pnlButtonZasuvka.Controls.Add(Me.btnVklad)
        Me.pnlButtonZasuvka.Controls.Add(Me.btnVyber)
        Me.pnlButtonZasuvka.Location = New System.Drawing.Point(624, 530)
        Me.pnlButtonZasuvka.Name = "pnlButtonZasuvka"
        Me.pnlButtonZasuvka.Size = New System.Drawing.Size(434, 100)
        Me.pnlButtonZasuvka.TabIndex = 42
        '
        'pnlButtonProdeje
        '
        Me.pnlButtonProdeje.Controls.Add(Me.btnStorno)
        Me.pnlButtonProdeje.Controls.Add(Me.btnHotove)
        Me.pnlButtonProdeje.Controls.Add(Me.btnKartou)
        Me.pnlButtonProdeje.Controls.Add(Me.btnOdeslatBig)
        Me.pnlButtonProdeje.Location = New System.Drawing.Point(624, 423)
        Me.pnlButtonProdeje.Name = "pnlButtonProdeje"
        Me.pnlButtonProdeje.Size = New System.Drawing.Size(434, 100)
        Me.pnlButtonProdeje.TabIndex = 41
        '
        'btnHotove
        '
        Me.btnHotove.BackgroundImage = CType(resources.GetObject("btnHotove.BackgroundImage"), System.Drawing.Image)
        Me.btnHotove.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHotove.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnHotove.Location = New System.Drawing.Point(110, 0)
        Me.btnHotove.Name = "btnHotove"
        Me.btnHotove.Size = New System.Drawing.Size(100, 100)
        Me.btnHotove.TabIndex = 34
        Me.btnHotove.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hotově"
        Me.btnHotove.UseVisualStyleBackColor = True
        '
        'btnKartou
        '
        Me.btnKartou.BackgroundImage = CType(resources.GetObject("btnKartou.BackgroundImage"), System.Drawing.Image)
        Me.btnKartou.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnKartou.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnKartou.Location = New System.Drawing.Point(220, 0)
        Me.btnKartou.Name = "btnKartou"
        Me.btnKartou.Size = New System.Drawing.Size(100, 100)
        Me.btnKartou.TabIndex = 35
        Me.btnKartou.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Kartou"
        Me.btnKartou.UseVisualStyleBackColor = True
        '
        'pnlPlatbaCard
        '
        Me.pnlPlatbaCard.BackgroundImage = CType(resources.GetObject("pnlPlatbaCard.BackgroundImage"), System.Drawing.Image)
        Me.pnlPlatbaCard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnlPlatbaCard.Location = New System.Drawing.Point(621, 10)
        Me.pnlPlatbaCard.Name = "pnlPlatbaCard"
        Me.pnlPlatbaCard.Size = New System.Drawing.Size(79, 80)
        Me.pnlPlatbaCard.TabIndex = 37
        Me.pnlPlatbaCard.Visible = False
        '
        'pnlPlatbaCash
        '
        Me.pnlPlatbaCash.BackgroundImage = CType(resources.GetObject("pnlPlatbaCash.BackgroundImage"), System.Drawing.Image)
        Me.pnlPlatbaCash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnlPlatbaCash.Location = New System.Drawing.Point(621, 10)
        Me.pnlPlatbaCash.Name = "pnlPlatbaCash"
        Me.pnlPlatbaCash.Size = New System.Drawing.Size(79, 80)
        Me.pnlPlatbaCash.TabIndex = 36
        Me.pnlPlatbaCash.Visible = False
        '
        'grpButtons
        '
        Me.grpButtons.Location = New System.Drawing.Point(5, 106)
        Me.grpButtons.Name = "grpButtons"
        Me.grpButtons.Size = New System.Drawing.Size(610, 525)
        Me.grpButtons.TabIndex = 27
        Me.grpButtons.TabStop = False
        Me.grpButtons.Text = "Standardní"
        '
        'grpUctenka
        '
        Me.grpUctenka.Controls.Add(Me.txtUctenka)
        Me.grpUctenka.Location = New System.Drawing.Point(621, 106)
        Me.grpUctenka.Name = "grpUctenka"
        Me.grpUctenka.Size = New System.Drawing.Size(440, 414)
        Me.grpUctenka.TabIndex = 29
        Me.grpUctenka.TabStop = False
        Me.grpUctenka.Text = "Účtenka"
        '
        'mnuMain
        '
        Me.mnuMain.Font = New System.Drawing.Font("Courier New", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(1762, 28)
        Me.mnuMain.TabIndex = 37
        Me.mnuMain.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmRezim, Me.itmParams, Me.itmPrehled, Me.itmKarty, Me.toolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(81, 24)
        Me.FileToolStripMenuItem.Text = "&Soubor"
        '
        'itmRezim
        '
        Me.itmRezim.Name = "itmRezim"
        Me.itmRezim.Size = New System.Drawing.Size(228, 24)
        Me.itmRezim.Text = "Ověřovací režim"
        '
        'itmParams
        '
        Me.itmParams.Name = "itmParams"
        Me.itmParams.Size = New System.Drawing.Size(228, 24)
        Me.itmParams.Text = "Parametry"
        '
        'itmPrehled
        '
        Me.itmPrehled.Name = "itmPrehled"
        Me.itmPrehled.Size = New System.Drawing.Size(228, 24)
        Me.itmPrehled.Text = "Přehled podání"
        '
        'itmKarty
        '
        Me.itmKarty.Name = "itmKarty"
        Me.itmKarty.Size = New System.Drawing.Size(228, 24)
        Me.itmKarty.Text = "Přehled karet"
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(225, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(228, 24)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(101, 24)
        Me.HelpToolStripMenuItem.Text = "&Nápověda"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(178, 24)
        Me.AboutToolStripMenuItem.Text = "&O programu"
        '
        'StatusConnected
        '
        Me.StatusConnected.AutoSize = False
        Me.StatusConnected.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.StatusConnected.Name = "StatusConnected"
        Me.StatusConnected.Size = New System.Drawing.Size(17, 20)
        '
        'STATUS
        '
        Me.STATUS.Font = New System.Drawing.Font("Courier New", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.STATUS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusConnected, Me.itmDat_trzby, Me.lblProstredi, Me.lblRezim})
        Me.STATUS.Location = New System.Drawing.Point(0, 666)
        Me.STATUS.Name = "STATUS"
        Me.STATUS.Size = New System.Drawing.Size(1762, 25)
        Me.STATUS.TabIndex = 38
        Me.STATUS.Text = "StatusStrip1"
        '
        'itmDat_trzby
        '
        Me.itmDat_trzby.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.itmDat_trzby.Name = "itmDat_trzby"
        Me.itmDat_trzby.Size = New System.Drawing.Size(160, 20)
        Me.itmDat_trzby.Text = "0000-00-00 00:00:00"
        '
        'lblProstredi
        '
        Me.lblProstredi.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblProstredi.Name = "lblProstredi"
        Me.lblProstredi.Size = New System.Drawing.Size(176, 20)
        Me.lblProstredi.Text = "Prostředí : Testovací"
        '
        'lblRezim
        '
        Me.lblRezim.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblRezim.Name = "lblRezim"
        Me.lblRezim.Size = New System.Drawing.Size(144, 20)
        Me.lblRezim.Text = ", Režim : Ověření"
        '
        'DtsMain
        '
        Me.DtsMain.DataSetName = "dtsEET"
        Me.DtsMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'txtTrzba
        '
        Me.txtTrzba.DecimalDigits = 2
        Me.txtTrzba.Enabled = False
        Me.txtTrzba.Font = New System.Drawing.Font("Courier New", 64.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.txtTrzba.Location = New System.Drawing.Point(706, 10)
        Me.txtTrzba.Name = "txtTrzba"
        Me.txtTrzba.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTrzba.Size = New System.Drawing.Size(352, 80)
        Me.txtTrzba.TabIndex = 33
        Me.txtTrzba.Text = "100000,00"
        Me.txtTrzba.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtUctenka
        '
        Me.txtUctenka.BackColor = System.Drawing.SystemColors.Window
        Me.txtUctenka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtUctenka.Font = New System.Drawing.Font("Courier New", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.txtUctenka.Location = New System.Drawing.Point(3, 22)
        Me.txtUctenka.Multiline = True
        Me.txtUctenka.Name = "txtUctenka"
        Me.txtUctenka.ReadOnly = True
        Me.txtUctenka.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtUctenka.Size = New System.Drawing.Size(434, 389)
        Me.txtUctenka.TabIndex = 0
        Me.txtUctenka.Text = "1234567890123456789012345678901234567890"
        '
        'txtPorad_cis
        '
        Me.txtPorad_cis.Enabled = False
        Me.txtPorad_cis.Location = New System.Drawing.Point(302, 113)
        Me.txtPorad_cis.Name = "txtPorad_cis"
        Me.txtPorad_cis.Size = New System.Drawing.Size(209, 26)
        Me.txtPorad_cis.TabIndex = 19
        '
        'txtID_Pokl
        '
        Me.txtID_Pokl.Enabled = False
        Me.txtID_Pokl.Location = New System.Drawing.Point(302, 53)
        Me.txtID_Pokl.Name = "txtID_Pokl"
        Me.txtID_Pokl.Size = New System.Drawing.Size(209, 26)
        Me.txtID_Pokl.TabIndex = 15
        '
        'txtDic_popl
        '
        Me.txtDic_popl.Enabled = False
        Me.txtDic_popl.Location = New System.Drawing.Point(302, 83)
        Me.txtDic_popl.Name = "txtDic_popl"
        Me.txtDic_popl.Size = New System.Drawing.Size(140, 26)
        Me.txtDic_popl.TabIndex = 17
        '
        'txtID_Provoz
        '
        Me.txtID_Provoz.Enabled = False
        Me.txtID_Provoz.Location = New System.Drawing.Point(302, 23)
        Me.txtID_Provoz.Name = "txtID_Provoz"
        Me.txtID_Provoz.Size = New System.Drawing.Size(72, 26)
        Me.txtID_Provoz.TabIndex = 13
        '
        'txtCerp_zuct
        '
        Me.txtCerp_zuct.DecimalDigits = 2
        Me.txtCerp_zuct.Location = New System.Drawing.Point(387, 295)
        Me.txtCerp_zuct.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCerp_zuct.MaxLength = 10
        Me.txtCerp_zuct.Name = "txtCerp_zuct"
        Me.txtCerp_zuct.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCerp_zuct.Size = New System.Drawing.Size(124, 26)
        Me.txtCerp_zuct.TabIndex = 20
        Me.txtCerp_zuct.Text = "0,00"
        Me.txtCerp_zuct.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtUrceno_cerp_zuct
        '
        Me.txtUrceno_cerp_zuct.DecimalDigits = 2
        Me.txtUrceno_cerp_zuct.Location = New System.Drawing.Point(387, 265)
        Me.txtUrceno_cerp_zuct.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUrceno_cerp_zuct.MaxLength = 10
        Me.txtUrceno_cerp_zuct.Name = "txtUrceno_cerp_zuct"
        Me.txtUrceno_cerp_zuct.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtUrceno_cerp_zuct.Size = New System.Drawing.Size(124, 26)
        Me.txtUrceno_cerp_zuct.TabIndex = 18
        Me.txtUrceno_cerp_zuct.Text = "0,00"
        Me.txtUrceno_cerp_zuct.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPouzit_zboz3
        '
        Me.txtPouzit_zboz3.DecimalDigits = 2
        Me.txtPouzit_zboz3.Location = New System.Drawing.Point(387, 235)
        Me.txtPouzit_zboz3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPouzit_zboz3.MaxLength = 10
        Me.txtPouzit_zboz3.Name = "txtPouzit_zboz3"
        Me.txtPouzit_zboz3.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPouzit_zboz3.Size = New System.Drawing.Size(124, 26)
        Me.txtPouzit_zboz3.TabIndex = 16
        Me.txtPouzit_zboz3.Text = "0,00"
        Me.txtPouzit_zboz3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPouzit_zboz2
        '
        Me.txtPouzit_zboz2.DecimalDigits = 2
        Me.txtPouzit_zboz2.Location = New System.Drawing.Point(387, 205)
        Me.txtPouzit_zboz2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPouzit_zboz2.MaxLength = 10
        Me.txtPouzit_zboz2.Name = "txtPouzit_zboz2"
        Me.txtPouzit_zboz2.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPouzit_zboz2.Size = New System.Drawing.Size(124, 26)
        Me.txtPouzit_zboz2.TabIndex = 14
        Me.txtPouzit_zboz2.Text = "0,00"
        Me.txtPouzit_zboz2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPouzit_zboz1
        '
        Me.txtPouzit_zboz1.DecimalDigits = 2
        Me.txtPouzit_zboz1.Location = New System.Drawing.Point(387, 175)
        Me.txtPouzit_zboz1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPouzit_zboz1.MaxLength = 10
        Me.txtPouzit_zboz1.Name = "txtPouzit_zboz1"
        Me.txtPouzit_zboz1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPouzit_zboz1.Size = New System.Drawing.Size(124, 26)
        Me.txtPouzit_zboz1.TabIndex = 12
        Me.txtPouzit_zboz1.Text = "0,00"
        Me.txtPouzit_zboz1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCest_Sluz
        '
        Me.txtCest_Sluz.DecimalDigits = 2
        Me.txtCest_Sluz.Location = New System.Drawing.Point(387, 145)
        Me.txtCest_Sluz.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCest_Sluz.MaxLength = 10
        Me.txtCest_Sluz.Name = "txtCest_Sluz"
        Me.txtCest_Sluz.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCest_Sluz.Size = New System.Drawing.Size(124, 26)
        Me.txtCest_Sluz.TabIndex = 10
        Me.txtCest_Sluz.Text = "0,00"
        Me.txtCest_Sluz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtZakl_nepodl_dph
        '
        Me.txtZakl_nepodl_dph.DecimalDigits = 2
        Me.txtZakl_nepodl_dph.Location = New System.Drawing.Point(387, 25)
        Me.txtZakl_nepodl_dph.Margin = New System.Windows.Forms.Padding(4)
        Me.txtZakl_nepodl_dph.MaxLength = 10
        Me.txtZakl_nepodl_dph.Name = "txtZakl_nepodl_dph"
        Me.txtZakl_nepodl_dph.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtZakl_nepodl_dph.Size = New System.Drawing.Size(124, 26)
        Me.txtZakl_nepodl_dph.TabIndex = 3
        Me.txtZakl_nepodl_dph.Text = "0,00"
        Me.txtZakl_nepodl_dph.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtS_Dani1
        '
        Me.txtS_Dani1.DecimalDigits = 2
        Me.txtS_Dani1.Location = New System.Drawing.Point(387, 55)
        Me.txtS_Dani1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtS_Dani1.MaxLength = 10
        Me.txtS_Dani1.Name = "txtS_Dani1"
        Me.txtS_Dani1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtS_Dani1.Size = New System.Drawing.Size(124, 26)
        Me.txtS_Dani1.TabIndex = 4
        Me.txtS_Dani1.Text = "0,00"
        Me.txtS_Dani1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtS_Dani2
        '
        Me.txtS_Dani2.DecimalDigits = 2
        Me.txtS_Dani2.Location = New System.Drawing.Point(387, 85)
        Me.txtS_Dani2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtS_Dani2.MaxLength = 10
        Me.txtS_Dani2.Name = "txtS_Dani2"
        Me.txtS_Dani2.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtS_Dani2.Size = New System.Drawing.Size(124, 26)
        Me.txtS_Dani2.TabIndex = 6
        Me.txtS_Dani2.Text = "0,00"
        Me.txtS_Dani2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtS_Dani3
        '
        Me.txtS_Dani3.DecimalDigits = 2
        Me.txtS_Dani3.Location = New System.Drawing.Point(387, 115)
        Me.txtS_Dani3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtS_Dani3.MaxLength = 10
        Me.txtS_Dani3.Name = "txtS_Dani3"
        Me.txtS_Dani3.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtS_Dani3.Size = New System.Drawing.Size(124, 26)
        Me.txtS_Dani3.TabIndex = 8
        Me.txtS_Dani3.Text = "0,00"
        Me.txtS_Dani3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOdeslat
        '
        Me.btnOdeslat.Enabled = False
        Me.btnOdeslat.Location = New System.Drawing.Point(375, 27)
        Me.btnOdeslat.Margin = New System.Windows.Forms.Padding(4)
        Me.btnOdeslat.Name = "btnOdeslat"
        Me.btnOdeslat.Size = New System.Drawing.Size(164, 29)
        Me.btnOdeslat.TabIndex = 0
        Me.btnOdeslat.UseVisualStyleBackColor = True
        '
        'txtCelk_trzba
        '
        Me.txtCelk_trzba.DecimalDigits = 2
        Me.txtCelk_trzba.Enabled = False
        Me.txtCelk_trzba.Location = New System.Drawing.Point(89, 28)
        Me.txtCelk_trzba.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCelk_trzba.MaxLength = 10
        Me.txtCelk_trzba.Name = "txtCelk_trzba"
        Me.txtCelk_trzba.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCelk_trzba.Size = New System.Drawing.Size(124, 26)
        Me.txtCelk_trzba.TabIndex = 21
        Me.txtCelk_trzba.Text = "0,00"
        Me.txtCelk_trzba.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFIK
        '
        Me.txtFIK.Enabled = False
        Me.txtFIK.Location = New System.Drawing.Point(89, 88)
        Me.txtFIK.Name = "txtFIK"
        Me.txtFIK.Size = New System.Drawing.Size(399, 26)
        Me.txtFIK.TabIndex = 26
        '
        'txtBKP
        '
        Me.txtBKP.Enabled = False
        Me.txtBKP.Location = New System.Drawing.Point(89, 58)
        Me.txtBKP.Name = "txtBKP"
        Me.txtBKP.Size = New System.Drawing.Size(450, 26)
        Me.txtBKP.TabIndex = 24
        '
        'frmEET
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1762, 691)
        Me.Controls.Add(Me.STATUS)
        Me.Controls.Add(Me.pnlBig)
        Me.Controls.Add(Me.mnuMain)
        Me.Controls.Add(Me.pnlSmall)
        Me.Font = New System.Drawing.Font("Courier New", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEET"
        Me.Text = "Komunikace s EET"
        Me.pnlSmall.ResumeLayout(False)
        Me.grpIdentifikace.ResumeLayout(False)
        Me.grpIdentifikace.PerformLayout()
        Me.grpFinance.ResumeLayout(False)
        Me.grpFinance.PerformLayout()
        Me.grpMFCR.ResumeLayout(False)
        Me.grpMFCR.PerformLayout()
        Me.pnlBig.ResumeLayout(False)
        Me.pnlBig.PerformLayout()
        Me.pnlButtonZasuvka.ResumeLayout(False)
        Me.pnlButtonProdeje.ResumeLayout(False)
        Me.grpUctenka.ResumeLayout(False)
        Me.grpUctenka.PerformLayout()
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.STATUS.ResumeLayout(False)
        Me.STATUS.PerformLayout()
        CType(Me.DtsMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
