Imports System.IO
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports System.Net.Mail

Public Class EmailForm

    ''' <summary>
    ''' Index of the last filled slot in wcontactaray0 and of the last numbered row in toBoxcombo.
    ''' It stays 0 until getcontacts runs, and EmailForm_VisibleChanged uses that 0 to load the
    ''' contact list only on the first showing. After a load it is at least 3, because rows 1 to 3
    ''' are fixed command rows.
    ''' </summary>
    Dim contactendi As Integer
    ''' <summary>
    ''' Number of files found in the contacts folder by getcontacts. When Windows contacts are
    ''' listed, it is added to the size of wcontactaray0.
    ''' </summary>
    Dim contactcount As Integer
    ''' <summary>
    ''' Folder that getcontacts builds next to the Documents folder. editUserBut_Click opens this
    ''' folder, or a ".contact" file inside it.
    ''' </summary>
    Dim contactsPath As String
    Dim contactfilenam As String
    ''' <summary>
    ''' Row number read from the end of the selected toBoxcombo item. Values 2 and 3 are command
    ''' rows, and any other value indexes wcontactaray0. editUserBut_Click reads it later to decide
    ''' what to edit, and it is 0 before anything has been picked.
    ''' </summary>
    Dim contact As Integer

    ''' <summary>
    ''' Represents different errors that may occur while attempting 
    ''' to send an e-mail message
    ''' </summary>
    Public Enum EmailModError
        ''' <summary>
        ''' No error
        ''' </summary>
        None = 0
        ''' <summary>
        ''' Initialization failed opening the email program
        ''' </summary>
        InitializationFailed = 1
        ''' <summary>
        ''' Possibly raised by failed COM operations
        ''' </summary>
        OtherError = 2
    End Enum

    Private Sub EmailForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A blank GetContacts0 setting is treated as "1", so Windows contacts are listed by
        ' default the first time getcontacts runs.
        If Trim(pinSetup0.GetContacts0) = "" Then
            pinSetup0.GetContacts0 = "1"
        End If
        DropLabel.Visible = True
    End Sub

    ''' <summary>
    ''' Creates Outlook through its registered ProgID with late binding, then splits SendTo at its
    ''' first comma. Everything before that comma becomes the To address and the rest becomes a BCC
    ''' list. For example, three comma-separated addresses give one To and a two-address BCC string,
    ''' which DoSendOutlookEmail rejoins with "; ". The result is InitializationFailed when Outlook
    ''' cannot be created, and otherwise whatever DoSendOutlookEmail returns.
    ''' </summary>
    Public Function SendOutlookEmail(ByVal TextMessage As String, ByVal HTMLMessage As String, ByVal SendTo As String, ByVal Subject As String, ByVal ParamArray FileAttachments() As String) As EmailModError
        Dim bcc As String
        Dim initError As Boolean = False
        Dim oApp As Object = Nothing
        Try
            ' Passing True makes GetTypeFromProgID throw when Outlook is not registered. The Catch
            ' turns that into InitializationFailed instead of an unhandled error.
            Dim t As Type = Type.GetTypeFromProgID("Outlook.Application", True)
            oApp = Activator.CreateInstance(t)
        Catch ex As Exception
            initError = True
        End Try
        If initError Then
            Return EmailModError.InitializationFailed
        End If
        bcc = ""
        Dim toAddress As String = ""
        ' IndexOf gives -1 when there is no comma. A comma in the very first position also fails
        ' the "> 0" test, so such a string goes whole into the To address.
        I = SendTo.IndexOf(",")
        If I > 0 Then
            toAddress = SendTo.Substring(0, I)
            bcc = Trim(SendTo.Substring(I + 1))
        Else
            toAddress = SendTo   '# Only one address, no need for BCC list
        End If
        ' The invoice is marked as emailed only once the email is made.
        Dim result As EmailModError = DoSendOutlookEmail(oApp, TextMessage, HTMLMessage, toAddress, bcc, Subject, FileAttachments)
        ' VB's And does not short-circuit, so all three tests are evaluated every time. The
        ' invoice header record is reloaded by its record number, only sentEmail0 is set to "2",
        ' and the record is written back to the same file and record number.
        If result = EmailModError.None And doctype < 4 And Len(Trim(IvTopRec0.IPre0)) = 1 Then
            loadone(Trim(IvTopRec0.IPre0) & "invtop.iv3", 0, Val(IvTopRec0.recordnum0), 20, IvTopLn)
            IvTopRec0.sentEmail0 = "2"
            saveone(Trim(IvTopRec0.IPre0) & "invtop.iv3", 0, Val(IvTopRec0.recordnum0), 20, IvTopLn)
        End If
        Return result
    End Function

    ''' <summary>
    ''' Returns NetPath when it is set, otherwise the current directory with a trailing separator.
    ''' Callers concatenate file names directly onto the result, so the returned path must end in a
    ''' separator. letterheadhtml builds its image path the same way, which lets the later "cid:"
    ''' replacement find it in the HTML.
    ''' </summary>
    Private Function GetLetterHeadPath() As String
        Dim HeadPath As String
        If NetPath = "" Then
            HeadPath = CurDir() & IO.Path.DirectorySeparatorChar
        Else
            HeadPath = NetPath
        End If
        Return HeadPath
    End Function

    Private Function GetLetterHeadFileName(ByVal LetterHeadPath As String) As String
        ' Writes the chosen picture's name, width and height into HEAD0(0) as a side effect. The
        ' per-computer letterhead picture (650 by 165) is preferred, and white.jpg (360 by 10) is
        ' used when that file is missing from LetterHeadPath.
        HEAD0(0).textdata0 = "lheadpic-" & computer & ".jpg"
        HEAD0(0).width0 = "650"
        HEAD0(0).height0 = "165"
        ' The empty Then branch is the "picture found" case, which keeps the per-computer values
        ' already set.
        If File.Exists(LetterHeadPath + Trim(HEAD0(0).textdata0)) Then
            'good 
        Else
            HEAD0(0).textdata0 = "white.jpg"
            HEAD0(0).width0 = "360"
            HEAD0(0).height0 = "10"
        End If
        Return Trim(HEAD0(0).textdata0)
    End Function

    ''' <summary>
    ''' Logs on to MAPI, turns the text into HTML, adds the attachments, then saves the item and
    ''' opens it on screen. The item is never sent here; the user sends it from Outlook. A failure
    ''' at logon or at any step on the item returns OtherError, and only a complete run returns
    ''' None.
    ''' </summary>
    Private Function DoSendOutlookEmail(ByVal oApp As Object, ByVal TextMessage As String, ByVal HTMLMessage As String, ByVal SendTo As String, ByVal bcc As String, ByVal Subject As String, ByVal ParamArray FileAttachments() As String) As EmailModError
        Dim oNS As Outlook._NameSpace
        Dim oFolder As Outlook.MAPIFolder
        Dim oSent As Outlook.MAPIFolder
        Dim oAttach As Outlook.Attachments
        Dim oMsg As Outlook._MailItem
        Dim logonError As Boolean = False
        oNS = oApp.GetNamespace("MAPI")
        Try
            ' Outlook's Logon arguments here are profile, password, show-dialog and new-session,
            ' so Outlook may prompt the user to pick a profile.
            oNS.Logon(Nothing, Nothing, True, True)
        Catch ex As Exception
            logonError = True
        End Try
        If logonError Then
            Return EmailModError.OtherError
        End If
        Dim attachments() As String = FileAttachments
        Dim tmpMessage As String
        Dim LhFilename As String
        Dim LhPath As String
        tmpMessage = ""
        ' Every carriage return becomes " <BR> " while line feeds pass through unchanged. For
        ' example, "Hi" & vbCrLf & "Bob" becomes "Hi <BR> " & vbLf & "Bob". Mid is 1-based, so the
        ' loop runs from 1 to the string length.
        For I = 1 To Len(TextMessage)
            If Mid(TextMessage, I, 1) = vbCr Then
                tmpMessage = (tmpMessage & " <BR> ")
            Else
                tmpMessage = (tmpMessage & Mid(TextMessage, I, 1))
            End If
        Next I
        ' An empty HTML part is replaced by " </html>" so that the wrapper opened on the next line
        ' is closed. Any other HTMLMessage is appended after the converted text as it stands.
        If Trim(HTMLMessage) = "" Then
            HTMLMessage = " </html>"
        End If
        HTMLMessage = ("<html><font  size=" + Chr(34) + "3" + Chr(34) + ">" + tmpMessage + HTMLMessage)
        LhPath = GetLetterHeadPath()
        LhFilename = GetLetterHeadFileName(LhPath)
        ' When the letterhead is attached, every occurrence of the letterhead folder path in the
        ' HTML becomes "cid:". An image source of <folder>lheadpic-<computer>.jpg therefore turns
        ' into cid:lheadpic-<computer>.jpg, which refers to the attached picture by its file name.
        If AttachLetterHeadBeforeSend Then
            HTMLMessage = HTMLMessage.Replace(LhPath, "cid:")
        End If
        ' The letterhead picture is always added last. ReDim attachments(I) makes I+1 slots, so
        ' two caller files give a three-element array with the letterhead at index 2.
        If AttachLetterHeadBeforeSend Then
            If FileAttachments Is Nothing Then
                ReDim attachments(0)
                attachments(0) = LhPath & LhFilename
            Else
                I = FileAttachments.Length
                ReDim attachments(I)
                For J = 0 To I - 1
                    attachments(J) = FileAttachments(J)
                Next
                attachments(I) = LhPath & LhFilename
            End If
        End If
        oFolder = oNS.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderOutbox)
        oSent = oNS.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderSentMail)
        oMsg = oApp.CreateItem(Outlook.OlItemType.olMailItem)
        oAttach = oMsg.Attachments
        Try
            ' Rub is overwritten before each stage with a label naming the field being set when a
            ' later step fails.
            Rub = " Send [To] Email Address "
            '# Add email / Sender addresses to the email
            oMsg.To = SendTo
            ' Outlook separates recipients with semicolons, so the comma list left over from
            ' SendOutlookEmail is rejoined with "; ".
            If Trim(bcc) <> "" Then
                Rub = " Send [bcc] Email Address "
                bcc = Replace(bcc, ",", "; ")
                oMsg.BCC = bcc
            End If
            oMsg.Subject = Subject
            ' Each path is passed to Attachments.Add. A path Outlook cannot open throws, and the
            ' whole call then returns OtherError.
            If Not attachments Is Nothing Then
                Dim som As Integer
                For som = 0 To attachments.Length - 1
                    oAttach.Add(attachments(som))
                Next
            End If
            ' The item is closed with a save, given its HTML body and saved again. It is then
            ' pointed at the Sent Items folder so that a copy lands there when the user sends it,
            ' and Display opens it for the user.
            oMsg.Close(Outlook.OlInspectorClose.olSave)
            oMsg.HTMLBody = HTMLMessage
            oMsg.Save()
            oMsg.SaveSentMessageFolder = oSent
            oMsg.Display()
            oNS.Logoff()
        Catch ex As Exception
            logonError = True
        End Try
        If logonError Then
            Return EmailModError.OtherError
        Else
            ' References are dropped only on success; on failure the method returns before this
            ' block.
            oAttach = Nothing
            oMsg = Nothing
            oFolder = Nothing
            oNS = Nothing
            oApp = Nothing
            Return EmailModError.None
        End If
    End Function

    ''' <summary>
    ''' Builds a System.Net.Mail message and sends it directly with SmtpClient. Credentials come
    ''' from pinSetup0 when smtpUser0 is not blank, and SSL is turned on only in that case;
    ''' otherwise default Windows credentials are used. Every exception inside the Try is reduced to
    ''' OtherError, so Rub, updated before each stage, is the only record of where the failure
    ''' happened.
    ''' </summary>
    Public Function SendSMTPEmail(ByVal HostSMTP As String, ByVal textMessage As String, ByVal HTMLMessage As String, ByVal SendFrom As String, ByVal SendTo As String, ByVal BccAddress As String, ByVal Subject As String, ByVal ParamArray FileAttachments() As String) As EmailModError

        Dim sendError As Boolean = False
        Dim attachments() As String
        Dim smtpSent As New SmtpClient(HostSMTP)
        Dim tmpMessage As String
        Dim mail As New System.Net.Mail.MailMessage()
        Try
            Rub = " SMTP Address (EG.. mail.bigpond.com.au )"

            If Trim(pinSetup0.smtpUser0) <> "" Then
                smtpSent.Credentials = New System.Net.NetworkCredential(Trim(pinSetup0.smtpUser0), Trim(pinSetup0.smtpPassword0))
                ' Only the exact string "1" enables SSL; any other stored value leaves it off.
                If pinSetup0.SSL0 = "1" Then
                    smtpSent.EnableSsl = True
                End If
            Else
                smtpSent.UseDefaultCredentials = True
            End If

            mail.Priority = Net.Mail.MailPriority.Normal

            Rub = " [From] Email Address (Your email address)"
            mail.From = New Net.Mail.MailAddress(SendFrom)

            Rub = " Send [To] Email Address "

            ' The MailAddress constructor accepts a single address. A SendTo that is not one valid
            ' address throws here and the send returns OtherError.
            mail.To.Add(New Net.Mail.MailAddress(SendTo))

            Rub = " Send [bcc] Email Address "

            If Trim(BccAddress) <> "" Then
                ' MailAddressCollection.Add(String) accepts a comma-separated list, so several BCC
                ' addresses can be passed in one string.
                mail.Bcc.Add(BccAddress)
            End If
            Rub = "Disposition-Notification Error "

            ' The Disposition-Notification-To header asks the recipient's mail client to send a
            ' read receipt back to SendFrom.
            If ReadreceiptCk.Checked Then
                mail.Headers.Add("Disposition-Notification-To", SendFrom)
            End If
            Rub = " Subject Error "

            mail.Subject = Subject
            Dim attachmentsList As List(Of String)

            tmpMessage = ""
            ' Same carriage-return to " <BR> " conversion and HTML wrapping as the Outlook path,
            ' so both send methods produce the same body.
            For I = 1 To Len(textMessage)
                If Mid(textMessage, I, 1) = vbCr Then
                    tmpMessage = (tmpMessage & " <BR> ")
                Else
                    tmpMessage = (tmpMessage & Mid(textMessage, I, 1))
                End If
            Next I


            If Trim(HTMLMessage) = "" Then
                HTMLMessage = " </html>"
            End If
            HTMLMessage = ("<html><font  size=" + Chr(34) + "3" + Chr(34) + ">" + tmpMessage + HTMLMessage)
            Rub = " Error in letter head or cid: input "
            Dim LetterHeadPath As String = GetLetterHeadPath()
            Dim LetterHeadFilename As String = GetLetterHeadFileName(LetterHeadPath)
            ' Same "cid:" substitution as the Outlook path. It must happen before the view is
            ' created below, because the view takes a copy of the HTML string.
            If AttachLetterHeadBeforeSend Then
                HTMLMessage = HTMLMessage.Replace(LetterHeadPath, "cid:")
            End If
            Rub = " Body Error "

            ' Body itself is never set. The HTML reaches the message only through the alternate
            ' view added further down.
            mail.IsBodyHtml = True

            Dim htmlView As AlternateView = AlternateView.CreateAlternateViewFromString(HTMLMessage, Nothing, "text/html")


            Rub = " File Attachments Error "
            attachments = FileAttachments
            ' The letterhead is added last, exactly as in DoSendOutlookEmail.
            If AttachLetterHeadBeforeSend Then
                'Attach the Letterhead
                If FileAttachments Is Nothing Then
                    ReDim attachments(0)
                    attachments(0) = LetterHeadPath & LetterHeadFilename
                Else
                    I = FileAttachments.Length
                    ReDim attachments(I)
                    For J = 0 To I - 1
                        attachments(J) = FileAttachments(J)
                    Next
                    attachments(I) = LetterHeadPath & LetterHeadFilename
                End If
            End If
            'Attach each attached file.

            attachmentsList = New List(Of String)()
            ' Each path is split two ways. A file named exactly lheadpic-<computer>.jpg becomes a
            ' linked resource inside the HTML view, with a ContentId equal to its file name, which
            ' matches the "cid:" references made above. Every other file goes to attachmentsList
            ' as an ordinary attachment. The white.jpg fallback does not match that name, so it is
            ' sent as a plain attachment.
            If Not attachments Is Nothing Then
                For som As Integer = 0 To attachments.Length - 1
                    ' The LinkedResource constructor opens the file, so a missing path throws here
                    ' and the send ends with OtherError. For ordinary files it is disposed
                    ' straight away, since only the path is kept.
                    Dim file As System.Net.Mail.LinkedResource = New Net.Mail.LinkedResource(attachments(som))
                    Dim fileInfo As System.IO.FileInfo = New System.IO.FileInfo(attachments(som))

                    ' The comparison is case-sensitive and uses only the file name, not the
                    ' folder.
                    If fileInfo.Name <> "lheadpic-" & computer & ".jpg" Then
                        attachmentsList.Add(attachments(som))
                        file.Dispose()

                    Else
                        file.ContentId = fileInfo.Name
                        file.ContentType.Name = fileInfo.Name
                        htmlView.LinkedResources.Add(file)
                    End If
                Next
            End If

            For Each attachment As String In attachmentsList
                mail.Attachments.Add(New Net.Mail.Attachment(attachment))
            Next

            mail.AlternateViews.Add(htmlView)


            'Send the email.
            sendError = False
            ' Val tolerates the trailing padding that credOkBut_Click stores, so "587 " gives 587.
            ' A value of 0, for example from non-numeric input, leaves SmtpClient on its default
            ' port.
            If Val(pinSetup0.port0) > 0 Then
                smtpSent.Port = Val(pinSetup0.port0)
            End If
            Rub = " EMail came back "

            smtpSent.DeliveryMethod = Net.Mail.SmtpDeliveryMethod.Network
            smtpSent.Send(mail)

        Catch ex As Exception
            sendError = True
        End Try
        ' The message, its attachments and the client let go of their files and connection.
        mail.Dispose()
        smtpSent.Dispose()
        ' The message and client are disposed before the result is known, whether or not sending
        ' failed.
        If sendError Then
            Return EmailModError.OtherError
        Else
            smtpSent = Nothing
            Return EmailModError.None
        End If

    End Function

    ''' <summary>
    ''' Nothing is sent here. The subject and message are spell-checked, the chosen body and
    ''' addresses are copied into the public fields, and the dialog closes with OK so the caller can
    ''' read those fields.
    ''' </summary>
    Private Sub SendMessageBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendMessageBut.Click
        'Send the EMAILMessage
        SubjectTxt.Text = custInputForm.C1Spell1.CheckString(SubjectTxt.Text)
        ' If the user cancels spell checking on the subject, the message text is left unchecked.
        If Not custInputForm.C1Spell1.CancelSpelling Then
            MessageTxt.Text = custInputForm.C1Spell1.CheckString(MessageTxt.Text)
        End If
        ' The letterhead is used only when its checkbox is both visible and checked. Setting
        ' attachLHeadFile makes both send methods attach the picture and rewrite its path to
        ' "cid:".
        If lheadCk.Visible = True And lheadCk.Checked = True Then
            Message = letterheadhtml()
            attachLHeadFile = True
        Else
            Message = MessageTxt.Text
        End If
        Host = HostnameTxt.Text
        From = FromTxt.Text
        [To] = ToTxt.Text
        Subject = SubjectTxt.Text

        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Setting this value to True results in the letter head HTML
    ''' image being attached when the email is sent
    ''' </summary>
    Public WriteOnly Property attachLHeadFile() As Boolean
        Set(ByVal value As Boolean)
            AttachLetterHeadBeforeSend = value
        End Set
    End Property

    ''' <summary>
    ''' After the file dialog, the current directory is restored, because GetLetterHeadPath and
    ''' letterheadhtml both build paths from CurDir.
    ''' </summary>
    Private Sub AttachBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttachBut.Click

        Dim HoldDir As String
        HoldDir = CurDir()

        If OpenFileDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Attachlst.Items.AddRange(OpenFileDlg.FileNames)
            ' Array.Resize followed by CopyTo keeps Attachments identical to the list box
            ' contents. Both send paths and the caller read the array, not the list box.
            Array.Resize(Attachments, Attachlst.Items.Count)
            Attachlst.Items.CopyTo(Attachments, 0)
        End If
        ChDir(HoldDir)
        DropLabel.Visible = False
    End Sub

    Private Sub Cancelbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancelbut.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Reloads setup record 1 for this computer before changing the host and From fields, so the
    ''' other settings in the record are written back unchanged. It then shows the credentials panel
    ''' filled from the same record, and credOkBut_Click completes the save.
    ''' </summary>
    Private Sub SaveSettingsbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSettingsbut.Click
        'Save the SMTP host and From addresses    
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        pinSetup0.EmailSMTP0 = Trim(HostnameTxt.Text) & " "
        pinSetup0.EmailAdd0 = Trim(FromTxt.Text) & " "
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        UserNameBox.Text = Trim(pinSetup0.smtpUser0)
        PassWordBox.Text = Trim(pinSetup0.smtpPassword0)
        portBox.Text = Trim(pinSetup0.port0)
        If pinSetup0.SSL0 = "1" Then
            sslCk.Checked = True
        Else
            sslCk.Checked = False
        End If

        savePanel.Visible = True
        UserNameBox.Select()
    End Sub

    ''' <summary>
    ''' Builds the body the same way as SendMessageBut_Click, then creates the Outlook item straight
    ''' away. On failure a message is shown and the form stays open. On success the form closes
    ''' through Cancelbut_Click, so the dialog result is Cancel.
    ''' </summary>
    Private Sub outlookbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles outlookbut.Click
        If lheadCk.Visible = True And lheadCk.Checked = True Then
            Message = letterheadhtml()
            attachLHeadFile = True
        Else
            Message = MessageTxt.Text
        End If
        ' The trimmed text plus "<BR>" becomes the text part, and the public HTMLMessage field
        ' becomes the HTML appended after it. When the letterhead is chosen, Message already holds
        ' HTML from letterheadhtml.
        If SendOutlookEmail(Trim(Message) + "<BR>", HTMLMessage, ToTxt.Text, SubjectTxt.Text, Attachments) <> EmailModError.None Then
            MsgBox("The email could not be made in Outlook")
            Exit Sub
        End If
        Cancelbut_Click(sender, e)

    End Sub

    Private Sub delbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delbut.Click
        'Delete the currently selected attachment
        Dim currentSelection As Integer = Attachlst.SelectedIndex
        ' SelectedIndex is -1 when no row is selected, and then nothing is removed.
        If currentSelection > -1 Then
            Attachlst.Items.RemoveAt(currentSelection)
            Array.Resize(Attachments, Attachlst.Items.Count)
            Attachlst.Items.CopyTo(Attachments, 0)
        End If
    End Sub


    ''' <summary>
    ''' With no HTML preview, the message box is stretched down to the renderer's bottom edge;
    ''' otherwise it is a fixed 81 pixels. For example, a renderer at top 230 with height 300 gives
    ''' a height of 530 minus MessageTxt.Top.
    ''' </summary>
    Private Sub HMTLRendererObj_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Trim(HTMLMessage) = "" Then
            MessageTxt.Height = HMTLRendererObj.Top - MessageTxt.Top + HMTLRendererObj.Height
        Else
            MessageTxt.Height = 81
        End If
    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        Cancelbut_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Default form size, applied on every showing and restored by tmaxbut_Click.
    ''' </summary>
    Private wt As Integer = 731
    Private Ht As Integer = 615
    ''' <summary>
    ''' Working-area height of the primary screen, captured each time the form is shown.
    ''' </summary>
    Private screenHeight As Integer
    ''' <summary>
    ''' Top position that centres the default height on screen, forced to 5 on screens shorter than
    ''' 780 pixels.
    ''' </summary>
    Private topp As Integer


    ''' <summary>
    ''' Toggles between the default size and full working height. A form smaller than default
    ''' (allowing 2 pixels) or more than 5 pixels taller than default is restored. A form at default
    ''' size grows to screenHeight - 20 at top 5, so a 1040-pixel working area gives 1020, unless
    ''' screenHeight - 10 is under Ht.
    ''' </summary>
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        If Me.Height < Ht - 2 Or Me.Width < wt - 2 Then
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
        ElseIf Me.Height > Ht + 5 Then
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
        Else
            Me.Top = 5
            If (screenHeight - 10) < Ht Then
                Me.Height = Ht
            Else
                Me.Height = screenHeight - 20
            End If
            Me.Width = wt
        End If
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("email.htm")
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Focus on any listed control shows that control's Tag in helpbox. sender is typed Object, so
    ''' .tag is resolved by late binding at run time.
    ''' </summary>
    Private Sub HostnameTxt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles HostnameTxt.Enter, ToTxt.Enter, FromTxt.Enter, delbut.Enter, Attachlst.Enter, outlookbut.Enter, AttachBut.Enter, SendMessageBut.Enter, Cancelbut.Enter, SaveSettingsbut.Enter, tmaxbut.Enter, texitbut.Enter, helpBut.Enter, Tminbut.Enter


        helpbox.Text = sender.tag

    End Sub

    Private Sub HostnameTxt_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles HostnameTxt.MouseEnter, SubjectTxt.MouseEnter, ToTxt.MouseEnter, FromTxt.MouseEnter, MessageTxt.MouseEnter, delbut.MouseEnter, Attachlst.MouseEnter, outlookbut.MouseEnter, AttachBut.MouseEnter, SendMessageBut.MouseEnter, Cancelbut.MouseEnter, SaveSettingsbut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, helpBut.MouseEnter, Tminbut.MouseEnter, UserNameBox.MouseEnter, PassWordBox.MouseEnter, credOkBut.MouseEnter, portBox.MouseEnter, sslCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub


    ''' <summary>
    ''' Dropped files are added as separate entries. Any other drop is read as text and added as one
    ''' trimmed entry. Attachments is then resized and refilled so it stays in step with the list.
    ''' </summary>
    Private Sub Attachlst_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Attachlst.DragDrop
        Dim FileList As String
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim files() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())
            Me.Attachlst.Items.AddRange(files)
            Array.Resize(Attachments, Attachlst.Items.Count)
            Attachlst.Items.CopyTo(Attachments, 0)
        Else
            FileList = e.Data.GetData(DataFormats.Text)
            Me.Attachlst.Items.Add(FileList.Trim)
            Array.Resize(Attachments, Attachlst.Items.Count)
            Attachlst.Items.CopyTo(Attachments, 0)
        End If
        DropLabel.Visible = False
    End Sub

    ''' <summary>
    ''' Only file drops and plain text are accepted, which is why the DragDrop handler needs no
    ''' third case.
    ''' </summary>
    Private Sub Attachlst_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Attachlst.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Enter and Down move to the next tab stop and Up moves to the previous one, wrapping at the
    ''' ends. Suppressing the key stops the text box from also handling it.
    ''' </summary>
    Private Sub HostnameTxt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HostnameTxt.KeyDown, SubjectTxt.KeyDown, ToTxt.KeyDown, FromTxt.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Turns on as-you-type spell checking for the subject through the shared spell component on
    ''' custInputForm.
    ''' </summary>
    Private Sub SubjectTxt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SubjectTxt.Enter
        custInputForm.C1Spell1.CheckTyping(SubjectTxt)
    End Sub

    Private Sub MessageTxt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MessageTxt.Enter
        custInputForm.C1Spell1.CheckTyping(MessageTxt)
    End Sub

    ''' <summary>
    ''' Escape closes the form through the same path as the exit button, and F1 opens the e-mail
    ''' help page.
    ''' </summary>
    Private Sub EmailForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyData = Keys.Escape Then

            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.F1 Then

            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' One row of the To picker, with fixed-length string fields. getcontacts sets UserNum0 to "*"
    ''' for customer contacts, to the user's number for users and to "0" for Windows contacts, and
    ''' editUserBut_Click branches on that value. ToString returns the name.
    ''' </summary>
    Public Structure contactrec
        <VBFixedString(5)> Public number0 As String
        <VBFixedString(30)> Public name0 As String
        <VBFixedString(50)> Public email0 As String
        <VBFixedString(2)> Public UserNum0 As String
        Public Overrides Function ToString() As String
            Return name0
        End Function

    End Structure

    ''' <summary>
    ''' Indexed by the number at the end of each toBoxcombo row. Slots 1 to 3 belong to the command
    ''' rows, and slot 0 is never filled.
    ''' </summary>
    Public wcontactaray0() As contactrec

    ''' <summary>
    ''' A new browser is created each time the form is shown and disposed when it is hidden.
    ''' </summary>
    Private HMTLRendererObj As WebBrowser = Nothing
    Private AttachLetterHeadBeforeSend As Boolean = False
    ''' <summary>
    ''' Host, From, To, Subject, Message, HTMLMessage and Attachments pass data between the form and
    ''' its caller. They are copied into the controls on show and filled back from them by the send
    ''' buttons.
    ''' </summary>
    Public Host As String
    Public From As String
    Public [To] As String
    Public Subject As String
    Public Message As String
    Public HTMLMessage As String
    Public Attachments() As String

    ''' <summary>
    ''' On hide, the preview browser is removed and disposed. On show, the read-receipt and copy
    ''' flags are loaded from the setup file, the public fields are copied into the controls, a new
    ''' preview browser is built, the message box is sized, the form is placed on screen, and
    ''' contacts are loaded the first time only.
    ''' </summary>
    Private Sub EmailForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        Me.Text = CurDir() + "\" + " Invoices - " + bizName

        If Not Me.Visible Then
            If HMTLRendererObj IsNot Nothing Then
                Me.Controls.Remove(HMTLRendererObj)
                HMTLRendererObj.Dispose()
                HMTLRendererObj = Nothing
            End If
        Else
            Me.Height = Ht
            Me.Width = wt
            loadone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
            If Val(posCompSetup0.mailReadReceipt0) = 0 Then
                ReadreceiptCk.Checked = False
            Else
                ReadreceiptCk.Checked = True
            End If
            If Val(posCompSetup0.copyemail0) = 0 Then
                copyCk.Checked = False
            Else
                copyCk.Checked = True
            End If

            'setting up to be able to use the form as a dialog
            Me.SetTopLevel(True)
            FromTxt.Text = From
            ToTxt.Text = [To]
            HostnameTxt.Text = Host
            SubjectTxt.Text = Subject
            MessageTxt.Text = Message
            ' The preview is display-only: navigation, dropping, its context menu and browser
            ' shortcuts are all turned off, and script errors are suppressed.
            HMTLRendererObj = New WebBrowser

            HMTLRendererObj.AllowNavigation = False

            HMTLRendererObj.AllowWebBrowserDrop = False

            HMTLRendererObj.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            HMTLRendererObj.IsWebBrowserContextMenuEnabled = False
            HMTLRendererObj.Location = New System.Drawing.Point(10, 230)
            HMTLRendererObj.Name = "HMTLRendererObj"
            HMTLRendererObj.ScriptErrorsSuppressed = True
            HMTLRendererObj.Size = New System.Drawing.Size(700, 300)
            HMTLRendererObj.TabIndex = 19
            HMTLRendererObj.WebBrowserShortcutsEnabled = False
            HMTLRendererObj.DocumentText = HTMLMessage
            Me.Controls.Add(HMTLRendererObj)
            Attachlst.Items.Clear()
            If Attachments IsNot Nothing Then Attachlst.Items.AddRange(Attachments)
            ' With no HTML, the message box takes the preview area's height and anchors on all
            ' sides; otherwise it stays 81 pixels high and does not stretch downward.
            If Trim(HTMLMessage) = "" Then
                MessageTxt.Height = HMTLRendererObj.Top - MessageTxt.Top + HMTLRendererObj.Height
                MessageTxt.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            Else
                MessageTxt.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                MessageTxt.Height = 81
            End If

            MessageTxt.Refresh()
            '*************alter form height and width and top *******************
            screenHeight = Screen.PrimaryScreen.WorkingArea.Size.Height
            ' Centres the default height on screen. A working area of 1040 gives CInt(425 / 2),
            ' which rounds 212.5 to the even value 212. Any screen under 780 pixels uses 5
            ' instead.
            topp = CInt((screenHeight - Ht) / 2)
            If screenHeight < 780 Then
                topp = 5
            End If
            ' When either setup flag is "1", the form opens at full working height.
            If pinSetup0.Maxheight0 = "1" Or pinSetup0.MaxList0 = "1" Then
                Me.Top = 5
                Me.Height = screenHeight - 20
                Me.Width = wt
            Else
                Me.Top = topp
                Me.Height = Ht
                Me.Width = wt
            End If
            If contactendi = 0 Then
                getcontacts()
            End If
            Me.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Builds the letterhead body: a "From" line made of HEAD0 entries 1 to 4 separated by
    ''' non-breaking spaces, a borderless table whose header cell is an image link to the letterhead
    ''' picture, a rule, and then the typed message. On Error Resume Next lets any failing step be
    ''' skipped while the rest of the HTML is still returned.
    ''' </summary>
    Public Function letterheadhtml() As String
        Dim HtmlDoc As New HTMLProducer.HTMLMake
        On Error Resume Next
        HtmlDoc.WriteLine("From &nbsp;&nbsp;&nbsp;" & Trim(HEAD0(1).textdata0) & " &nbsp;&nbsp;&nbsp; " & Trim(HEAD0(2).textdata0) & " &nbsp;&nbsp;&nbsp; " & Trim(HEAD0(3).textdata0) & " &nbsp;&nbsp;&nbsp; " & Trim(HEAD0(4).textdata0) & " <hr>")
        HtmlDoc.StartTable(HTMLProducer.HTMLTableBorderStyle.None)
        HtmlDoc.ColumnHeaderWidths(New Integer() {100, 0})
        HtmlDoc.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})
        HEAD0(0).textdata0 = "lheadpic-" & computer & ".jpg"
        HEAD0(0).width0 = "650"
        HEAD0(0).height0 = "165"
        ' When NetPath is empty, this name is resolved against the current directory. That is the
        ' same folder the image link below uses, and it keeps the picture choice consistent with
        ' GetLetterHeadFileName.
        If File.Exists(NetPath & Trim(HEAD0(0).textdata0)) Then
        Else
            HEAD0(0).textdata0 = "white.jpg"
            HEAD0(0).width0 = "360"
            HEAD0(0).height0 = "10"
        End If
        ' The image path is built exactly as GetLetterHeadPath builds its folder, so the send
        ' methods can replace that folder with "cid:".
        If NetPath = "" Then
            HtmlDoc.TableHeaderCaptions(New String() {HtmlDoc.HTMLImageLink(CurDir() & IO.Path.DirectorySeparatorChar & Trim(HEAD0(0).textdata0)), ""})
        Else
            HtmlDoc.TableHeaderCaptions(New String() {HtmlDoc.HTMLImageLink(NetPath & Trim(HEAD0(0).textdata0)), ""})
        End If
        HtmlDoc.EndTable()
        HtmlDoc.WriteLine(" <HR> " & MessageTxt.Text)
        Return HtmlDoc.HTML
    End Function

    ''' <summary>
    ''' Reloads setup record 1, stores the SMTP user, password and port padded to 40, 12 and 4
    ''' characters, stores the SSL flag as "1" or "0", and writes the record back. PadRight never
    ''' shortens, so longer input is kept whole. Val of non-numeric port text gives "0   ", which
    ''' SendSMTPEmail treats as the default port.
    ''' </summary>
    Private Sub credOkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles credOkBut.Click
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        pinSetup0.smtpUser0 = Trim(UserNameBox.Text).PadRight(40)
        pinSetup0.smtpPassword0 = Trim(PassWordBox.Text).PadRight(12)
        pinSetup0.port0 = Val(portBox.Text).ToString.PadRight(4)
        If sslCk.Checked Then
            pinSetup0.SSL0 = "1"
        Else
            pinSetup0.SSL0 = "0"
        End If

        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        MessageTxt.Select()

        savePanel.Visible = False
    End Sub
    ''' <summary>
    ''' used by the email and Customer invoice form.. invcustsd in selection dialog
    ''' </summary>
    Private Sub getcontacts()
        ' getcontacts rebuilds the To picker. It adds three fixed command rows, then up to five
        ' customer contacts, then users 1 to 50 that have an address, then, when enabled, each
        ' Windows ".contact" file. Every row ends with its slot number in wcontactaray0.
        Dim lineIndex As Integer
        Dim contactName As String = ""
        Dim contactEmail As String = ""
        Dim atIndex As Integer
        Dim x As Integer
        Dim y As Integer
        toBoxcombo.Items.Clear()

        Me.Cursor = Cursors.WaitCursor

        Dim contactsDir As DirectoryInfo
        Dim contactFiles As FileInfo() = Nothing
        Dim contactFilePath As String
        Dim contactText As String
        Dim left1 As Integer

        Dim filepath As String

        Try
            filepath = My.Computer.FileSystem.SpecialDirectories.MyDocuments

        Catch ex As Exception
            filepath = "c:\users\all users\"
        End Try

        ' Drops the last folder of the Documents path and appends \contacts, so
        ' <profile>\Documents becomes <profile>\contacts.
        filepath = filepath.Remove(filepath.LastIndexOf("\"))
        filepath += "\contacts"


        contactsPath = filepath
        contactsDir = New DirectoryInfo(filepath)
        contactcount = 0
        Dim lineText As String = ""
        If contactsDir.Exists Then
            contactFiles = contactsDir.GetFiles()
            contactcount = contactFiles.Length
        End If
        If pinSetup0.GetContacts0 = "1" Then
            ReDim wcontactaray0(contactcount + 53)
        Else
            ReDim wcontactaray0(53)
        End If

        LOADFile(memoPath & "UserName6.fil", 0, 4, Userln)
        ' Each row ends with its number after padding spaces, because
        ' toBoxcombo_SelectedIndexChanged reads the last four characters back with Val. Slot 12
        ' formatted with "###0" is "12", and after 50 spaces the last four characters are "  12".
        wcontactaray0(1).email0 = "info@vendor.example"
        toBoxcombo.Items.Add("* HELP DESK * - info@vendor.example" + Space(30) + "   1")
        wcontactaray0(2).email0 = "info@vendor.example"
        wcontactaray0(2).email0 = "Contacts"
        ' The label of row 2 shows the action the toggle would take, based on the current
        ' GetContacts0 value.
        If pinSetup0.GetContacts0 = "1" Then
            toBoxcombo.Items.Add("* Don't List Windows Email Contacts * " + Space(30) + "   2")
        Else
            toBoxcombo.Items.Add("* List Windows User Email Contacts * " + Space(30) + "   2")

        End If

        wcontactaray0(3).email0 = "info@vendor.example"
        toBoxcombo.Items.Add("* ReFresh List to show Changes * " + Space(30) + "   3")
        ' Data rows are numbered from 4, after the three command rows.
        contactendi = 3
        ' Customer contacts are read only for customer numbers above 1. InStr is 1-based, so "> 1"
        ' keeps addresses that contain "@" after the first character. The "*" in UserNum0 sends
        ' editUserBut_Click to the contacts folder instead of a user record.
        If Val(custrec0.custnum0) > 1 Then
            ReDim contactaray0.cLine0(4)
            loadone("ANamecont.bw1", 0, Val(custrec0.custnum0), 13, 750)
            For lineIndex = 0 To 4
                If InStr(contactaray0.cLine0(lineIndex).cemail0, "@") > 1 Then
                    contactendi += 1
                    wcontactaray0(contactendi).number0 = Format(contactendi, "0000")
                    wcontactaray0(contactendi).email0 = Trim(contactaray0.cLine0(lineIndex).cemail0)
                    wcontactaray0(contactendi).name0 = Trim(contactaray0.cLine0(lineIndex).contactname0)
                    wcontactaray0(contactendi).UserNum0 = "*"
                    toBoxcombo.Items.Add("*" + (lineIndex + 1).ToString + " " + UCase(Trim(contactaray0.cLine0(lineIndex).contactname0)) + " - " + Trim(contactaray0.cLine0(lineIndex).cemail0) + Space(50) + Format(contactendi, "###0"))
                End If
            Next
        End If
        ' UserNum0 keeps the user's own number, so editUserBut_Click can reload and rewrite that
        ' user's record.
        For y = 1 To 50
            If User0(y).userEmail0.Contains("@") Then
                contactendi += 1

                wcontactaray0(contactendi).number0 = Format(contactendi, "0000")
                wcontactaray0(contactendi).name0 = Trim(User0(y).username0)
                wcontactaray0(contactendi).email0 = Trim(User0(y).userEmail0)
                wcontactaray0(contactendi).UserNum0 = User0(y).userNum0
                toBoxcombo.Items.Add(UCase(User0(y).username0.Trim) + " - " + Trim(User0(y).userEmail0) + Space(50) + Format(contactendi, "###0"))
            End If

        Next

        If contactsDir.Exists Then
            If pinSetup0.GetContacts0 = "1" Then
                If contactcount > 0 Then
                    For x = 0 To contactcount - 1
                        contactFilePath = Path.Combine(filepath, contactFiles(x).Name)
                        ' Only files whose extension, the text after the last dot, is CONTACT in
                        ' any letter case are parsed.
                        If UCase(contactFilePath.Substring(contactFilePath.LastIndexOf(".") + 1)) = "CONTACT" Then
                            ' The whole file is uppercased so that the tag searches below ignore
                            ' case. The address is lowercased again later, but the name stays
                            ' uppercase.
                            contactText = UCase(My.Computer.FileSystem.ReadAllText(contactFilePath))
                            left1 = 0
                            ' Each contact starts with no address of its own.
                            contactEmail = ""
                            lineText = ""

                            If contactText.Contains("@") Then
                                While True
                                    left1 = contactText.IndexOf("<C:EMAILADDRESS C:ELEMENTID", left1)
                                    ' With none preferred the last address is taken.
                                    If left1 < 0 Then Exit While
                                    ' lineText runs from the opening email-address tag up to, but
                                    ' not including, its closing tag. Setting left1 to y moves the
                                    ' next search past this element.
                                    y = contactText.IndexOf("</C:EMAILADDRESS>", left1 + 4)
                                    lineText = contactText.Substring(left1, y - left1)
                                    If lineText.Contains("PREFERRED") Then
                                        Exit While
                                    Else
                                        left1 = y
                                    End If
                                End While
                                ' The address is the text between the last ">" before "@" and the
                                ' next "<" after it, so the inner address tag's content is taken
                                ' and lowercased. When no address element was found, lineText is
                                ' empty, atIndex is -1 and the address stays blank.
                                atIndex = lineText.IndexOf("@")
                                left1 = 0
                                If atIndex > 0 Then
                                    'should be name directly after elementid
                                    left1 = lineText.Substring(0, atIndex).LastIndexOf(">")
                                    y = lineText.IndexOf("<", atIndex)
                                    contactEmail = LCase(lineText.Substring(left1 + 1, y - (left1 + 1)))
                                End If
                            End If
                            ' The name is whatever follows the last ">" inside the formatted-name
                            ' element.
                            left1 = contactText.IndexOf("<C:FORMATTEDNAME", left1)
                            y = contactText.IndexOf("</C:FORMATTEDNAME>", left1 + 5)
                            lineText = contactText.Substring(left1, y - left1)
                            left1 = lineText.LastIndexOf(">")

                            contactName = lineText.Substring(left1 + 1)
                            ' Only the last "&AMP;" is reduced to "&". Keeping up to left1 + 1
                            ' retains the "&" and skipping 5 characters from left1 drops "AMP;",
                            ' so "A &AMP; B" becomes "A & B".
                            If contactName.Contains("&AMP;") Then
                                left1 = contactName.LastIndexOf("&AMP;")
                                contactName = contactName.Substring(0, left1 + 1) + contactName.Substring(left1 + 5)
                            End If
                            ' UserNum0 "0" marks a Windows contact, which editUserBut_Click opens
                            ' as "<name>.contact".
                            contactendi += 1

                            wcontactaray0(contactendi).number0 = Format(contactendi, "###0")
                            wcontactaray0(contactendi).name0 = contactName
                            wcontactaray0(contactendi).email0 = Trim(contactEmail)
                            wcontactaray0(contactendi).UserNum0 = "0"
                            toBoxcombo.Items.Add(Trim(contactName) + " - " + Trim(contactEmail) + Space(50) + Format(contactendi, "###0"))
                        End If
                    Next
                End If

            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' this handles the getcontacts and username select.. for Invoicecusto form and invoice printing
    ''' </summary>
    Private Sub toBoxcombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toBoxcombo.SelectedIndexChanged

        If toBoxcombo.SelectedIndex > -1 Then
            ' Strings.Right takes the padded slot number from the end of the row; see getcontacts.
            contact = Val(Strings.Right(toBoxcombo.SelectedItem.ToString, 4))
            ' Row 2 flips GetContacts0 in the saved setup, rebuilds the list and reopens the
            ' drop-down. Row 3 only rebuilds the list.
            If contact = 2 Then

                loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
                If pinSetup0.GetContacts0 = "1" Then
                    pinSetup0.GetContacts0 = "0"
                Else
                    pinSetup0.GetContacts0 = "1"
                End If
                saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
                getcontacts()
                toBoxcombo.Refresh()
                toBoxcombo.DroppedDown = True

            ElseIf contact = 3 Then
                getcontacts()
                toBoxcombo.Refresh()
                toBoxcombo.DroppedDown = True
            Else
                If toBoxcombo.SelectedIndex = -1 Then
                    toBoxcombo.SelectedIndex = 0
                End If

                ' With append ticked, the address is added after a comma. The send paths later
                ' treat everything after the first comma as BCC.
                If appendCk.Checked Then
                    ToTxt.Text = ToTxt.Text.Trim + "," + wcontactaray0(contact).email0.Trim
                Else
                    ToTxt.Text = wcontactaray0(contact).email0.Trim
                End If
            End If
        End If
    End Sub

    Private Sub editUserBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editUserBut.Click
        Dim useredit As Integer
        Dim contactFile As FileInfo

        ' Command rows, nothing chosen yet (contact 0) and customer contacts marked "*" all beep
        ' and open the contacts folder. GetContacts0 is set to "1" in memory only, so the listing
        ' is not saved.
        If contact < 3 Or Trim(wcontactaray0(contact).UserNum0) = "*" Then
            Beep()
            loadprogramNoDir(contactsPath)
            pinSetup0.GetContacts0 = "1"
        Else
            If Val(wcontactaray0(contact).UserNum0) > 0 Then
                useredit = Val(wcontactaray0(contact).UserNum0)
                loadNoPath(memoPath & "UserName6.fil", 0, useredit, 4, Userln)
                ' InputBox returns an empty string on Cancel. A blank name therefore leaves the
                ' user unchanged and skips the e-mail prompt, and a blank e-mail keeps the old
                ' address.
                Rub = (BCaseF(InputBox(" Type in Sales Person's Name in 14 characters ", "Change Sales person", User0(useredit).username0)))

                If Not Rub = "" Then
                    User0(useredit).username0 = Rub
                    wcontactaray0(contact).name0 = User0(useredit).username0
                    Rub = (BCaseF(InputBox(" Type in Sales Person's Email Address in < 50 characters ", "Change Sales person Email", User0(useredit).userEmail0)))
                    If Not Rub = "" Then User0(useredit).userEmail0 = Rub
                    wcontactaray0(contact).email0 = User0(useredit).userEmail0
                End If
                ' The user record is written back and the list rebuilt even when nothing was
                ' changed.
                saveNoPath(memoPath & "UserName6.fil", 0, useredit, 4, Userln)

                getcontacts()
                toBoxcombo.Refresh()
            Else
                ' The row text must contain a hyphen at position 4 or later, counting from 0. In
                ' "ABCD EFG - ...", the hyphen is at 9, so Mid takes characters 1 to 8, "ABCD
                ' EFG", as the file name.
                If Trim(toBoxcombo.Text) = "" Or toBoxcombo.Text.IndexOf("-") - 1 < 3 Then
                    Beep()
                Else
                    contactfilenam = contactsPath & "\" + Trim(Mid(toBoxcombo.Text, 1, toBoxcombo.Text.IndexOf("-") - 1)) & ".contact"
                    contactFile = New FileInfo(contactfilenam)
                    If contactFile.Exists Then
                        loadprogramNoDir(contactfilenam)
                    Else
                        loadprogramNoDir(contactsPath)
                    End If
                    pinSetup0.GetContacts0 = "1"
                End If
            End If
        End If

    End Sub

    Private Sub editUserBut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editUserBut.MouseEnter, copyCk.MouseEnter, appendCk.MouseEnter, ReadreceiptCk.MouseEnter, defaultbut.MouseEnter, toBoxcombo.MouseEnter, lheadCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Double-clicking an attachment passes its path to loadprogramNoDir.
    ''' </summary>
    Private Sub Attachlst_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Attachlst.DoubleClick
        loadprogramNoDir(Attachlst.Text.Trim)

    End Sub


    ''' <summary>
    ''' Splits ToTxt the same way SendOutlookEmail does, joining the BCC part with "; ". When there
    ''' are attachments, the user is warned to drag them in by hand and a documents folder under
    ''' NetPath is opened. The default mail program is then started, and the dialog result is
    ''' Ignore.
    ''' </summary>
    Private Sub defaultbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles defaultbut.Click
        Dim Subject As String
        Dim body As String
        Dim bcc, attach As String
        body = Trim(ToTxt.Text)
        Subject = Trim(SubjectTxt.Text)
        bcc = ""
        '# Separate BCC list
        Dim sendTo As String = ""
        I = body.IndexOf(",")
        If I > 0 Then
            sendTo = body.Substring(0, I)
            bcc = Trim(body.Substring(I + 1)).Replace(",", "; ")
        Else
            sendTo = body   '# Only one address, no need for BCC list
        End If
        body = Trim(MessageTxt.Text)
        attach = ""
        If Attachlst.Items.Count > 0 Then
            ' Only the last list entry is passed on as the attachment argument.
            attach = Attachlst.Items.Item(Attachlst.Items.Count - 1).ToString
            MsgBox("The Attachments will need to be dragged and dropped into the email." + vbCr + "The Folder will be opened for You.", MsgBoxStyle.Exclamation, "WARNING ATTACHMENTS")
            Shell("explorer.exe " + NetPath + "documents\computer" + computer + "\", AppWinStyle.NormalFocus)
        End If

        SendDefault(sendTo, Subject, body, bcc, attach)
        DialogResult = Windows.Forms.DialogResult.Ignore
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The checkbox is written to setup record 1 at once, and EmailForm_VisibleChanged reads it
    ''' back the next time the form is shown.
    ''' </summary>
    Private Sub ReadreceiptCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadreceiptCk.Click
        loadone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
        If ReadreceiptCk.Checked Then
            posCompSetup0.mailReadReceipt0 = "1"
        Else
            posCompSetup0.mailReadReceipt0 = "0"
        End If
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)

    End Sub

    ''' <summary>
    ''' Saved at once in the same way as the read-receipt flag.
    ''' </summary>
    Private Sub copyCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copyCk.Click
        loadone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
        If copyCk.Checked Then
            posCompSetup0.copyemail0 = "1"
        Else
            posCompSetup0.copyemail0 = "0"
        End If
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
    End Sub
    ''' <summary>
    ''' Send simply using users computer mail program
    ''' </summary>
    Public Sub SendDefault(ByVal too As String, ByVal Subject As String, ByVal body As String, ByVal bcc As String, ByVal attach As String)
        ' Builds a mailto URI and starts it as a process, which opens the system's default mail
        ' program. "&" is replaced by "and" and carriage returns by spaces before the subject and
        ' body are percent-encoded. The bcc text is appended without encoding.
        body = body.Replace("&", "and")
        body = body.Replace(vbCr, " ")
        Dim Job1 As Process
        Rub = "mailto:" & Trim(too) & "?subject=" & Uri.EscapeDataString(Subject) & " &body=" & Uri.EscapeDataString(body) & " &bcc=" & bcc
        ' Any failure from here on shows the full URI held in Rub.
        On Error GoTo error1
        Job1 = New Process
        Job1.StartInfo.FileName = Trim(Rub)
        Job1.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        Job1.Start()
        ' Disposing the Process object releases only its handle; the mail program it started keeps
        ' running.
        Job1.Dispose()
        Exit Sub
error1:
        On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub)

    End Sub
End Class
