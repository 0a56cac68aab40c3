<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEET_Params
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEET_Params))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nudTimeout = New System.Windows.Forms.NumericUpDown()
        Me.lblPlayGround = New System.Windows.Forms.Label()
        Me.chkPlayGroung = New System.Windows.Forms.CheckBox()
        Me.chkVerify = New System.Windows.Forms.CheckBox()
        Me.lblVerify = New System.Windows.Forms.Label()
        Me.btnNastav = New System.Windows.Forms.Button()
        CType(Me.nudTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(209, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Čas pro odezvu MFCR "
        '
        'nudTimeout
        '
        Me.nudTimeout.DecimalPlaces = 1
        Me.nudTimeout.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudTimeout.Location = New System.Drawing.Point(229, 7)
        Me.nudTimeout.Maximum = New Decimal(New Integer() {99, 0, 0, 65536})
        Me.nudTimeout.Name = "nudTimeout"
        Me.nudTimeout.Size = New System.Drawing.Size(64, 27)
        Me.nudTimeout.TabIndex = 1
        Me.nudTimeout.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.nudTimeout.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lblPlayGround
        '
        Me.lblPlayGround.AutoSize = True
        Me.lblPlayGround.Location = New System.Drawing.Point(13, 37)
        Me.lblPlayGround.Name = "lblPlayGround"
        Me.lblPlayGround.Size = New System.Drawing.Size(199, 20)
        Me.lblPlayGround.TabIndex = 2
        Me.lblPlayGround.Text = "Testovací prostředí"
        '
        'chkPlayGroung
        '
        Me.chkPlayGroung.AutoSize = True
        Me.chkPlayGroung.Location = New System.Drawing.Point(229, 40)
        Me.chkPlayGroung.Name = "chkPlayGroung"
        Me.chkPlayGroung.Size = New System.Drawing.Size(18, 17)
        Me.chkPlayGroung.TabIndex = 3
        Me.chkPlayGroung.UseVisualStyleBackColor = True
        '
        'chkVerify
        '
        Me.chkVerify.AutoSize = True
        Me.chkVerify.Location = New System.Drawing.Point(229, 64)
        Me.chkVerify.Name = "chkVerify"
        Me.chkVerify.Size = New System.Drawing.Size(18, 17)
        Me.chkVerify.TabIndex = 4
        Me.chkVerify.UseVisualStyleBackColor = True
        '
        'lblVerify
        '
        Me.lblVerify.AutoSize = True
        Me.lblVerify.Location = New System.Drawing.Point(13, 61)
        Me.lblVerify.Name = "lblVerify"
        Me.lblVerify.Size = New System.Drawing.Size(139, 20)
        Me.lblVerify.TabIndex = 5
        Me.lblVerify.Text = "Režim ověření"
        '
        'btnNastav
        '
        Me.btnNastav.AutoSize = True
        Me.btnNastav.Location = New System.Drawing.Point(17, 108)
        Me.btnNastav.Name = "btnNastav"
        Me.btnNastav.Size = New System.Drawing.Size(79, 30)
        Me.btnNastav.TabIndex = 6
        Me.btnNastav.Text = "Nastav"
        Me.btnNastav.UseVisualStyleBackColor = True
        '
        'frmEET_Params
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(304, 150)
        Me.Controls.Add(Me.btnNastav)
        Me.Controls.Add(Me.lblVerify)
        Me.Controls.Add(Me.chkVerify)
        Me.Controls.Add(Me.chkPlayGroung)
        Me.Controls.Add(Me.lblPlayGround)
        Me.Controls.Add(Me.nudTimeout)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Courier New", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEET_Params"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parametry pro EET"
        CType(Me.nudTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nudTimeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblPlayGround As System.Windows.Forms.Label
    Friend WithEvents chkPlayGroung As System.Windows.Forms.CheckBox
    Friend WithEvents chkVerify As System.Windows.Forms.CheckBox
    Friend WithEvents lblVerify As System.Windows.Forms.Label
    Friend WithEvents btnNastav As System.Windows.Forms.Button
End Class
