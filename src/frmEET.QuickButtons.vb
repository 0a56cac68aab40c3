Imports System.IO
Imports System.Windows.Forms

Partial Public Class frmEET
    Inherits System.Windows.Forms.Form

    Enum ERR_Status
        OK
        Err
        Warning
    End Enum

    ''' <summary>
    ''' Member order is used as the field index into a line split on "|", so dat_trzby reads field 8
    ''' and uid reads field 24; reordering members changes which field is read.
    ''' </summary>
    Enum EET_DATA_IN
        id_cert
        prvnizaslani
        overeni
        dic_popl
        dic_poverujiciho
        id_provoz
        id_pokl
        porad_cis
        dat_trzby
        celk_trzba
        zakl_nepodl_dph
        zakl_dan1
        dan1
        zakl_dan2
        dan2
        zakl_dan3
        dan3
        cest_sluz
        pouzit_zboz1
        pouzit_zboz2
        pouzit_zboz3
        urceno_cerp_zuct
        cerp_zuct
        rezim
        uid
    End Enum

    Enum EET_DATA_OUT
        pkp
        bkp
        fik
        status
        message
        dat_odeslani
        dat_prijeti
    End Enum
    Enum EET_Retry
        PrvniZaslani
        OpakovaneZaslani
    End Enum

    Enum VkladVyber
        Vklad
        Vyber
    End Enum

    Enum ERR_Params
        PrinterNoPresent
        CertificatNotPresent
        CertificatNotExists
        CertificatNotValid
        Id_ProvozNotPreset
        Id_PoklNotPreset
    End Enum

    Public Structure __Uhrada
        Public Cash As Decimal
        Public Card As Decimal
        Public Customer As Decimal
        Public CashStr As String
        Public CustomerStr As String
        Public CardStr As String
    End Structure

    Private Sub CheckTimeOutData()
        Dim l_AppData As New clsAppData(g_DataDir)
        If File.Exists(l_AppData.GetRequestPath + "-TimeOut.Request") Then
            g_TimeOutData = File.ReadAllLines(l_AppData.GetRequestPath + "-TimeOut.Request")
            g_DataIn = g_TimeOutData(0).Split("|")
            ' The deadline shown comes from the first line only: its sale time plus 48 hours, so a
            ' sale at 14:30 gives 14:30 two days later.
            If MessageBox.Show("Existují nepotvrzené EET účtenky nutné odeslat do " + Date.Parse(g_DataIn(EET_DATA_IN.dat_trzby)).AddHours(48).ToString("dd.MM.yyyy HH:mm:ss") + vbCrLf + "Chcete je nyní odeslat ?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' RewriteTimeOutData shifts the lines of g_TimeOutData in place, so the loop runs over a copy.
                For Each l_TimeOut As String In g_TimeOutData.ToArray
                    g_DataIn = l_TimeOut.Split("|")
                    Me.SendDataToMFCR(EET_Retry.OpakovaneZaslani)
                Next
            End If
        End If
        ' The file is checked again after the resend loop, so the timer starts only while receipts
        ' remain; ResendTimeOut is in minutes, so 5 gives 300000 ms.
        If File.Exists(l_AppData.GetRequestPath + "-TimeOut.Request") Then
            tmrResend.Interval = My.Settings.ResendTimeOut * 60 * 1000
            tmrResend.Enabled = True
            tmrResend.Start()
        End If
        ' ClearValues runs whether or not anything was resent.
        ClearValues()
    End Sub

    ''' <summary>
    ''' Removes the line whose uid equals p_UUID and writes the rest back; a one-line file is
    ''' deleted without comparing its uid.
    ''' </summary>
    Private Sub RewriteTimeOutData(p_UUID As String)
        Dim l_AppData As New clsAppData(g_DataDir)
        If g_TimeOutData.Length = 1 Then
            File.Delete(l_AppData.GetRequestPath + "-TimeOut.Request")
        Else
            ' Once the matching line is passed, l_Pos runs one ahead of l_LineNo, so later lines
            ' shift down by one. With A, B, C and B matching, slot 1 takes C, then the last slot
            ' is cut, leaving A, C.
            Dim l_Pos As Integer = 0
            For l_LineNo = 0 To g_TimeOutData.Length - 2
                If g_TimeOutData(l_LineNo).Split("|")(EET_DATA_IN.uid) = p_UUID Then l_Pos += 1
                g_TimeOutData(l_LineNo) = g_TimeOutData(l_Pos)
                l_Pos += 1
            Next
            ' The array shrinks by exactly one line here.
            ReDim Preserve g_TimeOutData(g_TimeOutData.Length - 2)
            File.WriteAllLines(l_AppData.GetRequestPath + "-TimeOut.Request", g_TimeOutData)
        End If
    End Sub

    ''' <summary>
    ''' Button elements need Id, Text, Color, Area and Value attributes; a missing one makes
    ''' Attributes(...) return Nothing and the read throws.
    ''' </summary>
    Private Sub AddButton(p_Button As Xml.XmlElement)
        ' Places buttons in a 6-column grid of 100-pixel cells, counted from the buttons already
        ' in the group: the eighth button (count 7) lands at column 1, row 1, which is (105, 120).
        Dim l_NextPos As Integer = grpButtons.Controls.Count
        Dim l_StartPos As New Point(5 + (l_NextPos Mod 6) * 100, 20 + Int(l_NextPos / 6) * 100)
        Dim l_Button As New Button
        l_Button.Size = New Size(100, 100)
        l_Button.Location = l_StartPos
        l_Button.FlatStyle = FlatStyle.Standard
        l_Button.Font = New Font("Courier New", 16, FontStyle.Bold, GraphicsUnit.Pixel, CType(238, Byte))
        l_StartPos.X += 100
        If l_StartPos.X > 600 Then
            l_StartPos = New Point(5, l_StartPos.Y + 100)
        End If
        l_Button.Name = "UserButton" + p_Button.Attributes("Id").Value
        l_Button.Text = p_Button.Attributes("Text").Value
        ' The XML element travels in Tag, so the shared MouseUp handler can tell which button was
        ' pressed.
        l_Button.Tag = p_Button
        l_Button.Cursor = Cursors.Hand
        l_Button.Visible = True
        l_Button.BackColor = Color.FromName(p_Button.Attributes("Color").Value)
        l_Button.TextAlign = ContentAlignment.MiddleCenter
        ' Buttons with no Area are disabled while NumberOfShoping is above zero.
        If p_Button.Attributes("Area").Value = "" Then
            If NumberOfShoping > 0 Then l_Button.Enabled = False
        End If
        grpButtons.Controls.Add(l_Button)
        ' The tooltip falls back to the Text attribute when the element has no inner text, and
        ' gets the Value attribute on a second line when that is not blank.
        Dim l_ToolTip As String = p_Button.InnerText
        If l_ToolTip.Trim = "" Then
            l_ToolTip = p_Button.Attributes("Text").Value
        End If
        If p_Button.Attributes("Value").Value.Trim <> "" Then
            l_ToolTip += vbCrLf + p_Button.Attributes("Value").Value
        End If
        Me.ToolTips.SetToolTip(l_Button, l_ToolTip)
        ' Every button shares one handler, which RemoveButton detaches again.
        AddHandler l_Button.MouseUp, AddressOf btnQuick_MouseUp
    End Sub

    Private Sub CreateDefaultButton()
        Dim l_Xml As New Xml.XmlDocument
        ' The placeholders {Sazba1} to {Sazba3} in the resource layout are replaced with the rate
        ' settings before parsing.
        l_Xml.LoadXml(My.Resources.Buttons.Replace("{Sazba1}", My.Settings.Sazba1.ToString).Replace("{Sazba2}", My.Settings.Sazba2.ToString).Replace("{Sazba3}", My.Settings.Sazba3.ToString))
        For Each l_Button As Xml.XmlElement In l_Xml.SelectNodes("//Buttons/Section/Button")
            ' A button with an Area is shown only when the setting named "p_" plus that Area is
            ' true, so such a setting must exist for every Area used.
            If l_Button.Attributes("Area").Value = "" OrElse My.Settings("p_" + l_Button.Attributes("Area").Value) Then
                AddButton(l_Button)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Handlers are detached before Clear, then the tooltips registered for the removed buttons are
    ''' dropped, and the buttons and their fonts are disposed.
    ''' </summary>
    Private Sub RemoveButton()
        Dim l_Removed(grpButtons.Controls.Count - 1) As Control
        grpButtons.Controls.CopyTo(l_Removed, 0)
        For Each l_Button As Control In grpButtons.Controls
            RemoveHandler l_Button.MouseUp, AddressOf btnQuick_MouseUp
        Next
        grpButtons.Controls.Clear()
        Me.ToolTips.RemoveAll()
        For Each l_Button As Control In l_Removed
            Using l_Font As Font = l_Button.Font
                l_Button.Dispose()
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Section names go into XPath inside single quotes, and a non-Standard section must exist,
    ''' since its Text attribute is read from the found node.
    ''' </summary>
    Private Sub CreateUserButton(p_Section As String)
        If p_Section <> "Standard" Then
            grpButtons.Text = Me.g_UserButon.SelectSingleNode("//Buttons/Section[@Name='" + p_Section + "']").Attributes("Text").Value
        Else
            grpButtons.Text = "Standardní"
        End If
        ' Only buttons with Status Active are added, after any already in the group, so grid
        ' placement continues from them.
        For Each l_Button As Xml.XmlElement In Me.g_UserButon.SelectNodes("//Buttons/Section[@Name='" + p_Section + "']/Button[@Status='Active']")
            AddButton(l_Button)
        Next
    End Sub

    ''' <summary>
    ''' ReDim Preserve to 0 keeps, or creates, only slot 0, so a rerun rebuilds the list. Standard,
    ''' Drinks with two active buttons and Food with none give slot 0 plus "Drinks".
    ''' </summary>
    Private Sub CheckSection()
        ReDim Preserve g_ButtonSection(0)
        For Each l_Section As Xml.XmlElement In Me.g_UserButon.SelectNodes("//Buttons/Section")
            If l_Section.Attributes("Name").Value <> "Standard" Then
                If l_Section.SelectNodes("Button[@Status='Active']").Count > 0 Then
                    ReDim Preserve g_ButtonSection(g_ButtonSection.Length)
                    g_ButtonSection(g_ButtonSection.Length - 1) = l_Section.Attributes("Name").Value
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Computes the neighbouring index with wraparound without changing g_CurrentSection: True
    ''' steps forward, False steps back. With three slots, next of 2 is 0 and previous of 0 is 2.
    ''' </summary>
    Private Function NextPrevButton(Optional ByVal p_Force As Boolean = True) As Integer
        Dim l_Act As Integer = g_CurrentSection
        If p_Force Then
            l_Act += 1
            If l_Act = g_ButtonSection.Length Then l_Act = 0
        Else
            If l_Act > 0 Then
                l_Act -= 1
            Else
                l_Act = g_ButtonSection.Length - 1
            End If
        End If
        NextPrevButton = l_Act
    End Function

    Private Sub SetToolTipPrevNext()
        ' Must run after g_CurrentSection is updated, so the arrows name the neighbours of the new
        ' section: Name goes on the button and Text in the tooltip.
        btnNext.Text = Me.g_UserButon.SelectSingleNode("//Buttons/Section[@Name='" + Me.g_ButtonSection(NextPrevButton()) + "']").Attributes("Name").Value
        ToolTipsStandard.SetToolTip(btnNext, Me.g_UserButon.SelectSingleNode("//Buttons/Section[@Name='" + Me.g_ButtonSection(NextPrevButton()) + "']").Attributes("Text").Value)
        btnPrev.Text = Me.g_UserButon.SelectSingleNode("//Buttons/Section[@Name='" + Me.g_ButtonSection(NextPrevButton(False)) + "']").Attributes("Name").Value
        ToolTipsStandard.SetToolTip(btnPrev, Me.g_UserButon.SelectSingleNode("//Buttons/Section[@Name='" + Me.g_ButtonSection(NextPrevButton(False)) + "']").Attributes("Text").Value)
    End Sub

    ''' <summary>
    ''' Order matters: the index moves first, the labels follow it, and old buttons are cleared
    ''' before new ones are placed from grid position zero. With one slot, both directions stay at
    ''' 0.
    ''' </summary>
    Private Sub ChangeButtons(Optional ByVal p_Force As Boolean = True)
        g_CurrentSection = NextPrevButton(p_Force)
        SetToolTipPrevNext()
        RemoveButton()
        ' Slot 0 shows the built-in resource buttons followed by the user Standard section.
        If g_CurrentSection = 0 Then
            CreateDefaultButton()
            CreateUserButton("Standard")
        Else
            CreateUserButton(Me.g_ButtonSection(Me.g_CurrentSection))
        End If
    End Sub

End Class

Public Class MyTextBox
    Inherits TextBox

    ''' <summary>
    ''' CreateParams is read when the window handle is created; clearing this bit leaves the native
    ''' edit enabled while Enabled is False.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            If Not Me.Enabled Then
                Dim l_Params As CreateParams = MyBase.CreateParams
                l_Params.Style = l_Params.Style And Not &H8000000 ' WS_DISABLED 
                Return l_Params
            Else
                Return MyBase.CreateParams
            End If
        End Get
    End Property

    ''' <summary>
    ''' The same colours are set on every change, whether enabling or disabling.
    ''' </summary>
    Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)
        MyBase.OnEnabledChanged(e)
        Me.ForeColor = Color.Blue
        Me.BackColor = SystemColors.Control
    End Sub

End Class
