Imports mCore
Imports System.ComponentModel
Imports System.IO.Ports

Imports System.Security.AccessControl

Imports Microsoft.Win32
Imports Microsoft.Office.Interop
Imports System.Data.OleDb

Partial Public Class fmMainController
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drains the modem's already-read messages one by one. Each message is first answered or acted
    ''' on according to its text, then logged in tbInbox and deleted from the modem. A text starting
    ''' with "#" asks for a stored value or an auto-reply. The unsubscribe code removes the contact.
    ''' "REG name" registers the sender. "KEYWORD name" joins an auto-registration group. Anything
    ''' else may get the auto-response text. Replies are only queued in tbOutbox; nothing is sent
    ''' from here.
    ''' </summary>
    Private Sub ReadInboxOlder()
        Dim objOlderInbox As Inbox = objSMS.Inbox
        ' objCmd does the lookups and every write, while objCmd2 and objCmdAutoReg are kept for
        ' readers that must stay open while objCmd runs inserts.
        Dim objCmd As New OleDb.OleDbCommand
        Dim objCmdAutoReg As New OleDb.OleDbCommand
        Dim objdrAutoReg As OleDb.OleDbDataReader
        Dim objmssg As Message
        Dim insertID As Long = 0, ctr As Integer = 0
        Dim blNotProcessed As Boolean = False, sFld As String = ""
        Dim sTmp, sHold1, sHold2, sPass As String
        Dim lSpcPos As Byte, sGroup As String
        sHold2 = "" : sPass = "" : sHold1 = "" : sTmp = "" : lSpcPos = 0 : sGroup = ""

        If ocn.State = ConnectionState.Closed Then ocn.Open()
        objCmd.Connection = ocn
        ' Message memory is set before the refresh so the inbox is loaded from that storage.
        objSMS.MessageMemory = MessageMemory.ME

        objOlderInbox.Refresh(MessageType.ReceivedRead, True)
        ' The loop runs from the highest index down to 1. If deleting a message renumbers the
        ' entries above it, the ones still to be read keep their positions. An empty inbox gives 0
        ' and the loop is skipped.
        ctr = objOlderInbox.Count()


        While ctr >= 1
            Dim objCmd2 As OleDb.OleDbCommand
            Dim objdr As OleDb.OleDbDataReader
            Try
                objmssg = objOlderInbox.Message(ctr)
                '<START FORM CONTROLLER>
                If Microsoft.VisualBasic.Left(objmssg.Text, 1) = "#" Then


                    ' Only an exact match of #F1 to #F5 in any case takes this path. The last
                    ' character picks the column, so "#f3" reads fstVar3 of the contact whose
                    ' number matches the sender.
                    If UCase(objmssg.Text) = "#F1" Or UCase(objmssg.Text) = "#F2" Or UCase(objmssg.Text) = "#F3" Or UCase(objmssg.Text) = "#F4" Or UCase(objmssg.Text) = "#F5" Then
                        sFld = "fstVar" & Microsoft.VisualBasic.Right(objmssg.Text, 1)
                        sHold2 = "SELECT " & sFld & " FROM tbContacts WHERE fstMobileNo=?"
                        objCmd.CommandText = sHold2
                        objCmd.Parameters.AddWithValue("@MobileNo", objmssg.Phone)
                        ' A missing contact or a null column converts to an empty string, so only
                        ' a non-empty stored value is queued as a reply.
                        sPass = Convert.ToString(objCmd.ExecuteScalar)
                        objCmd.Parameters.Clear()
                        If Not String.IsNullOrEmpty(sPass) Then
                            If sPass = "" Then
                            Else
                                blNotProcessed = True
                                ' The reply keeps the received message's own date and time. The
                                ' text is passed through the format helper before it is spliced
                                ' into the SQL. The phone number goes in as the positional
                                ' parameter.
                                objCmd.CommandText = "INSERT INTO tbOutbox(fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) VALUES(#" & QuabelixFormat.FormatDateMDY(objmssg.TimeStamp.Date) & "#,'" & objmssg.TimeStamp.TimeOfDay.ToString & "',?,'" & QuabelixFormat.formatString(sPass) & "',3,0,false)"
                                objCmd.Parameters.AddWithValue("@MobileNo", objmssg.Phone)
                                objCmd.ExecuteNonQuery()
                                objCmd.Parameters.Clear()
                                blOutbox = True
                            End If
                        End If
                    Else
                        ' Any other "#" text is looked up as an auto-reply code. Everything after
                        ' the "#" is uppercased and compared with the uppercased stored code, so
                        ' "#promo" matches a code saved as "Promo". A lone "#" looks up an empty
                        ' code.
                        sHold2 = "SELECT fstReplyContent FROM tbAutoReply WHERE UCASE(fstReplyCode)=?"

                        objCmd.Connection = ocn
                        objCmd.CommandText = sHold2
                        objCmd.Parameters.AddWithValue("@ReplyCode", UCase(Microsoft.VisualBasic.Right(objmssg.Text, objmssg.Text.Length - 1)))
                        sHold1 = Convert.ToString(objCmd.ExecuteScalar())
                        objCmd.Parameters.Clear()
                        If Not String.IsNullOrEmpty(sHold1) Then
                            ' The stored reply content is expanded for this sender before use. An
                            ' expansion that comes back empty queues nothing.
                            sHold1 = QuabelixFormat.GetRealContent(sHold1, objmssg.Phone)
                            If sHold1 = "" Then
                            Else
                                blNotProcessed = True
                                objCmd.CommandText = "INSERT INTO tbOutbox(fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) VALUES(#" & QuabelixFormat.FormatDateMDY(objmssg.TimeStamp.Date) & "#,'" & objmssg.TimeStamp.TimeOfDay.ToString & "',?,'" & QuabelixFormat.formatString(sHold1) & "',3,0,false)"
                                objCmd.Parameters.AddWithValue("@MobileNo", objmssg.Phone)
                                objCmd.ExecuteNonQuery()
                                objCmd.Parameters.Clear()
                                blOutbox = True
                            End If
                        End If
                    End If
                Else
                    ' A fresh objCmd2 is made for every non-"#" message and disposed at the end of
                    ' this branch, so its parameters never carry over between messages.
                    objCmd2 = New OleDb.OleDbCommand
                    objCmd2.Connection = ocn
                    ' The whole text must equal the unsubscribe code, ignoring case. Extra words
                    ' after it send the message down the other branches.
                    If UCase(objmssg.Text) = UCase(Constanta.cUnsubcode) Then

                        ' The reply is filled while the contact still exists; a sender who is no contact
                        ' goes on the unsubscribed list as it is.
                        sHold1 = QuabelixFormat.GetRealContent(txtUnsubReplyText.Text, objmssg.Phone)
                        objCmd2.CommandText = "SELECT * FROM tbContacts WHERE fstMobileNo=?"
                        objCmd2.Parameters.AddWithValue("@MobileNo", objmssg.Phone)
                        objdr = objCmd2.ExecuteReader()
                        If Not objdr.HasRows Then InsertBlankUnsub(objmssg.Phone)
                        While (objdr.Read())
                            ' Each matching contact row is copied into tbContactsUnsub with
                            ' today's date as the unsubscribe date. A missing birthdate becomes
                            ' 01/01/1901 and a missing birthday flag becomes 0. OleDb binds "?" by
                            ' position, so the eight AddWithValue calls below must stay in the
                            ' same order as the placeholders: group, mobile, name, then Var1 to
                            ' Var5.
                            sHold2 = "INSERT INTO tbContactsUnsub (fstGroupCode,fstMobileNo,fstContactName,fdtBirthdate,fblSendBirthdaySMS,fstVar1,fstVar2,fstVar3,fstVar4,fstVar5,fdtUnsubDate) " & _
                                     "VALUES(?,?,?,#" & QuabelixFormat.FormatDateMDY(IIf(String.IsNullOrEmpty(objdr.Item("fdtBirthDate").ToString), CDate("01/01/1901"), objdr.Item("fdtBirthDate"))) & _
                                     "#," & IIf(String.IsNullOrEmpty(objdr.Item("fblSendBirthdaySMS").ToString), "0", objdr.Item("fblSendBirthdaySMS").ToString) & _
                                     ",?,?,?,?,?,#" & QuabelixFormat.FormatDateMDY(Date.Today) & "#)"
                            objCmd.CommandText = sHold2
                            objCmd.Parameters.AddWithValue("@GroupCode", objdr.Item("fstGroupCode").ToString)
                            objCmd.Parameters.AddWithValue("@MobileNo", Trim(objdr.Item("fstMobileNo")))
                            objCmd.Parameters.AddWithValue("@ContactName", objdr.Item("fstContactName").ToString)
                            objCmd.Parameters.AddWithValue("@Var1", objdr.Item("fstVar1").ToString)
                            objCmd.Parameters.AddWithValue("@Var2", objdr.Item("fstVar2").ToString)
                            objCmd.Parameters.AddWithValue("@Var3", objdr.Item("fstVar3").ToString)
                            objCmd.Parameters.AddWithValue("@Var4", objdr.Item("fstVar4").ToString)
                            objCmd.Parameters.AddWithValue("@Var5", objdr.Item("fstVar5").ToString)
                            objCmd.ExecuteNonQuery()
                            objCmd.Parameters.Clear()

                            ' The contact and all of its group memberships are removed by phone
                            ' number. This runs inside the reader loop, so a second matching row
                            ' finds nothing left to delete.
                            sHold2 = "DELETE FROM tbContacts WHERE fstMobileNo=?"
                            objCmd.CommandText = sHold2
                            objCmd.Parameters.AddWithValue("@MobileNo", objmssg.Phone)
                            objCmd.ExecuteNonQuery()
                            objCmd.Parameters.Clear()

                            sHold2 = "DELETE FROM tbGroupMembers WHERE fstMobileNo=?"
                            objCmd.CommandText = sHold2
                            objCmd.Parameters.AddWithValue("@MobileNo", objmssg.Phone)
                            objCmd.ExecuteNonQuery()
                            objCmd.Parameters.Clear()

                        End While
                        objdr.Close()
                        blNotProcessed = True
                        ' The reply is queued only when the unsubscribe reply box has text. It
                        ' uses sHold1, which was expanded before the contact was deleted.
                        If txtUnsubReplyText.Text <> "" Then
                            objCmd.CommandText = "INSERT INTO tbOutbox(fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) VALUES(#" & QuabelixFormat.FormatDateMDY(objmssg.TimeStamp.Date) & "#,'" & objmssg.TimeStamp.TimeOfDay.ToString & "',?,'" & _
                                QuabelixFormat.formatString(sHold1) & "',3,0,false)"
                            objCmd.Parameters.AddWithValue("@MobileNo", objmssg.Phone)
                            objCmd.ExecuteNonQuery()
                            objCmd.Parameters.Clear()
                            blOutbox = True
                        End If

                    ElseIf Microsoft.VisualBasic.Left(UCase(objmssg.Text), 4) = "REG " Then
                        ' The name is whatever follows "REG ". For example, "REG John" has length
                        ' 8, so Mid from position 5 for 4 characters gives "John". Exactly "REG "
                        ' with nothing after it does nothing.
                        If Len(objmssg.Text) > 4 Then
                            sHold2 = Mid(objmssg.Text, 5, Len(objmssg.Text) - 4)
                            ' The REG group row is created on first use so the contact and
                            ' membership inserts below have a group to point at.
                            objCmd2.CommandText = "SELECT * FROM tbGroups WHERE fstGroupCode='REG'"
                            objdr = objCmd2.ExecuteReader()
                            If Not objdr.HasRows Then objdr.Close() : objCmd2.CommandText = "INSERT INTO tbGroups (fstGroupCode) VALUES('REG')" : objCmd2.ExecuteNonQuery() Else objdr.Close()

                            objCmd2.CommandText = "SELECT fstMobileNo FROM tbContacts WHERE fstMobileNo=?"
                            objCmd2.Parameters.AddWithValue("@MobileNo", objmssg.Phone)
                            objdr = objCmd2.ExecuteReader()
                            ' Only a number not yet in tbContacts is registered. A sender who is
                            ' already a contact is left unchanged and gets no membership added.
                            If Not objdr.HasRows Then
                                objdr.Close()
                                objCmd2.Parameters.Clear()
                                objCmd2.CommandText = "INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName) VALUES('REG',?,'" & QuabelixFormat.formatString(sHold2) & "')"
                                objCmd2.Parameters.AddWithValue("@MobileNo", objmssg.Phone)
                                objCmd2.ExecuteNonQuery()
                                objCmd2.Parameters.Clear()
                                objCmd2.CommandText = "INSERT INTO tbGroupMembers (fstGroupCode,fstMobileNo) VALUES('REG',?)"
                                objCmd2.Parameters.AddWithValue("@MobileNo", objmssg.Phone)
                                objCmd2.ExecuteNonQuery()
                                objCmd2.Parameters.Clear()
                            Else
                                objdr.Close()
                                objCmd2.Parameters.Clear()
                            End If
                        End If

                    Else
                        ' Text is split at its first space into a keyword and a name. For example,
                        ' "vip Jane Doe" gives group "VIP" and name "JANE DOE". The name is stored
                        ' uppercased.
                        lSpcPos = InStr(objmssg.Text, " ")
                        If lSpcPos > 0 Then
                            sGroup = UCase(Microsoft.VisualBasic.Left(objmssg.Text, lSpcPos - 1))
                            sHold2 = UCase(Mid(objmssg.Text, lSpcPos + 1, Len(objmssg.Text) - lSpcPos))

                            objCmdAutoReg.Connection = ocn
                            ' The keyword counts only if it exists in tbAutoReg. This reader stays
                            ' open until the whole branch is done, which is why it has its own
                            ' command.
                            objCmdAutoReg.CommandText = "SELECT fstAutoRegCode FROM tbAutoReg WHERE fstAutoRegCode='" & formatString(sGroup) & "'"
                            objdrAutoReg = objCmdAutoReg.ExecuteReader()

                            If objdrAutoReg.HasRows Then
                                ' As with REG, a missing group row is created before any contact
                                ' or membership refers to it.
                                objCmd2.CommandText = "SELECT * FROM tbGroups WHERE fstGroupCode='" & formatString(sGroup) & "'"
                                objdr = objCmd2.ExecuteReader()
                                If Not objdr.HasRows Then objdr.Close() : objCmd2.CommandText = "INSERT INTO tbGroups (fstGroupCode) VALUES('" & _
                                                    formatString(sGroup) & "')" : objCmd2.ExecuteNonQuery() _
                                Else objdr.Close()

                                objCmd2.CommandText = "SELECT fstMobileNo FROM tbContacts WHERE fstMobileNo=?"
                                objCmd2.Parameters.AddWithValue("@MobileNo", objmssg.Phone)
                                objdr = objCmd2.ExecuteReader()

                                If Not objdr.HasRows Then
                                    objdr.Close()
                                    objCmd2.Parameters.Clear()
                                    Try
                                        ' The name is cut to its first 50 characters before it is
                                        ' stored as the contact name.
                                        If Len(sHold2) > 50 Then sHold2 = Microsoft.VisualBasic.Left(sHold2, 50)
                                        objCmd2.CommandText = "INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName) VALUES('" & formatString(sGroup) & "',?,'" & formatString(sHold2) & "')"
                                        objCmd2.Parameters.AddWithValue("@MobileNo", objmssg.Phone)
                                        objCmd2.ExecuteNonQuery()
                                        objCmd2.Parameters.Clear()
                                        objCmd2.CommandText = "INSERT INTO tbGroupMembers (fstGroupCode,fstMobileNo) VALUES('" & formatString(sGroup) & "',?)"
                                        objCmd2.Parameters.AddWithValue("@MobileNo", objmssg.Phone)
                                        objCmd2.ExecuteNonQuery()
                                        objCmd2.Parameters.Clear()
                                    Catch ex As Exception
                                        ' A failed insert is reported and the send timer is
                                        ' switched on. The message is still logged and deleted
                                        ' afterwards, because the exception is handled here.
                                        tmrSendBox.Enabled = True
                                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Warning")
                                    End Try

                                Else
                                    Try
                                        objdr.Close()
                                        objCmd2.Parameters.Clear()
                                        ' A known contact is only added to the keyword's group if
                                        ' not already a member. Their stored name and main group
                                        ' are not changed.
                                        objCmd2.CommandText = "SELECT fstMobileNo FROM tbGroupMembers WHERE fstGroupCode='" & formatString(sGroup) & "' AND fstMobileNo=?"
                                        objCmd2.Parameters.AddWithValue("@MobileNo", objmssg.Phone)
                                        objdr = objCmd2.ExecuteReader()
                                        If Not objdr.HasRows Then
                                            objdr.Close()
                                            objCmd2.Parameters.Clear()
                                            objCmd2.CommandText = "INSERT INTO tbGroupMembers (fstGroupCode,fstMobileNo) VALUES('" & _
                                                                    formatString(sGroup) & "',?)"
                                            objCmd2.Parameters.AddWithValue("@MobileNo", objmssg.Phone)
                                            objCmd2.ExecuteNonQuery()
                                            objCmd2.Parameters.Clear()
                                        End If
                                    Catch ex As Exception
                                        tmrSendBox.Enabled = True
                                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Warning")
                                    End Try
                                End If
                            Else
                                ' A keyword not in tbAutoReg is treated like plain text. It gets
                                ' the auto-response only when the box is checked and the response
                                ' text is not empty.
                                If chkAutoResponse.Checked Then
                                    If txtAutoResponseText.Text <> "" Then
                                        objCmd.CommandText = "INSERT INTO tbOutbox(fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) VALUES(#" & QuabelixFormat.FormatDateMDY(objmssg.TimeStamp.Date) & "#,'" & objmssg.TimeStamp.TimeOfDay.ToString & "',?,'" & QuabelixFormat.formatString(txtAutoResponseText.Text) & "',3,0,false)"
                                        objCmd.Parameters.AddWithValue("@MobileNo", objmssg.Phone)
                                        objCmd.ExecuteNonQuery()
                                        objCmd.Parameters.Clear()
                                        blOutbox = True
                                    End If
                                End If
                            End If
                            objdrAutoReg.Close()
                        Else
                            ' Text with no space at all follows the same auto-response rule as an
                            ' unknown keyword.
                            If chkAutoResponse.Checked Then
                                If txtAutoResponseText.Text <> "" Then
                                    objCmd.CommandText = "INSERT INTO tbOutbox(fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) VALUES(#" & QuabelixFormat.FormatDateMDY(objmssg.TimeStamp.Date) & "#,'" & objmssg.TimeStamp.TimeOfDay.ToString & "',?,'" & QuabelixFormat.formatString(txtAutoResponseText.Text) & "',3,0,false)"
                                    objCmd.Parameters.AddWithValue("@MobileNo", objmssg.Phone)
                                    objCmd.ExecuteNonQuery()
                                    objCmd.Parameters.Clear()
                                    blOutbox = True
                                End If
                            End If
                        End If
                    End If
                    objCmd2.Dispose() : objdr = Nothing : objCmd2 = Nothing

                End If
                '</END FORM CONTROLLER>

                sTmp = objmssg.Text
                ' While activation is still possible, the logged text hides its first six
                ' characters. For example, "HELLO WORLD" becomes "******WORLD", "HI" becomes "**",
                ' and a six-character text becomes "******". The reply handling above always saw
                ' the full text.
                If btnReg.Enabled Then
                    If sTmp.Length > 6 Then
                        sTmp = "******" & Microsoft.VisualBasic.Right(sTmp, Len(sTmp) - 6)
                    Else
                        sTmp = Microsoft.VisualBasic.Left("******", Len(sTmp))
                    End If
                End If

                ' The message is logged as unread with concatenation id 0. It is deleted from the
                ' modem only after this insert succeeds, so a failed insert leaves it on the
                ' modem.
                objCmd.CommandText = "INSERT INTO tbInbox(fdtInboxDate,fstInboxTime,fstMobileNo,finConcatInID,fstMessage,fblRead) VALUES(#" & QuabelixFormat.FormatDateMDY(objmssg.TimeStamp.Date) & "#,'" & objmssg.TimeStamp.TimeOfDay.ToString & "',?,0,'" & QuabelixFormat.formatString(sTmp) & "',0)"
                objCmd.Parameters.AddWithValue("@MobileNo", objmssg.Phone)
                objCmd.ExecuteNonQuery()
                objCmd.Parameters.Clear()
                objOlderInbox.Message(ctr).Delete()
                blInbox = True

            Catch ex As SMSDeleteException
                ' Only SMSDeleteException is caught here. Any other exception leaves the method
                ' and stops the loop, and the remaining messages stay on the modem.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Warning")
            End Try
            ' The counter is decremented outside the Try block so a caught failure still moves on
            ' to the next message.
            ctr = ctr - 1 'decrement value
        End While
        objCmd.Dispose() : objCmd = Nothing : objOlderInbox = Nothing : objmssg = Nothing

        ' The inbox grid is refilled only when at least one message was logged. Its first column
        ' is hidden again after the refill, and the flag is reset for the next call.
        If blInbox Then
            Me.QInboxTableAdapter.Fill(Me.DsSMSbox.qInbox)
            dgInbox.Columns(0).Visible = False
            blInbox = False
        End If


    End Sub
    
    ''' <summary>
    ''' Activation needs btnConnect to be disabled and the typed serial to match txtRealSN exactly.
    ''' </summary>
    Private Sub btnReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReg.Click
        If Not btnConnect.Enabled = True Then
            If txtSerialNumber.Text = txtRealSN.Text Then
                Dim objCmd As New OleDb.OleDbCommand
                If ocn.State = ConnectionState.Closed Then ocn.Open()
                objCmd.Connection = ocn
                ' The UPDATE has no WHERE clause, so every settings row gets the code.
                objCmd.CommandText = "UPDATE tbGSettings SET fstRegCode='" & txtRealSN.Text & "'" : objCmd.ExecuteNonQuery()
                objCmd.Dispose() : objCmd = Nothing
                MsgBox("Thank you for activating this product!", MsgBoxStyle.Information, "Attention")
                ' Disabling btnReg also ends the inbox masking in ReadInboxOlder, which checks
                ' btnReg.Enabled.
                btnReg.Enabled = False : txtSerialNumber.ReadOnly = True : btnReg.Text = "Already Activated"
            Else
                MsgBox("Sorry, your serial number is not valid, please contact our office to get your product's serial number!", MsgBoxStyle.Critical, "Warning")
            End If
        Else
            MsgBox("Please connect to your GSM modem, before activating this product!", MsgBoxStyle.Exclamation, "Attention")
        End If

    End Sub

    Private Sub cmdUSSD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUSSD.Click
        Try
            ' The button is disabled while the command runs. The Finally block restores it whether
            ' the send succeeds, returns false or throws.
            cmdUSSD.Enabled = False : cmdUSSD.Text = "Sending..."
            SetCommParameters()
            ' The USSD answer is not returned by SendUSSD. With the indication turned on it
            ' arrives later through objSMS_NewUSSDReceived.
            objSMS.NewUSSDIndication = True
            If Not objSMS.SendUSSD(txtUSSDCommand.Text) Then
                MsgBox("Error sending USSD command", MsgBoxStyle.Critical, "USSD")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Warning")
        Finally
            cmdUSSD.Text = "Send" : cmdUSSD.Enabled = True
        End Try
        
    End Sub

    Private Sub objSMS_NewUSSDReceived(ByVal sender As Object, ByVal e As mCore.NewUSSDReceivedEventArgs) Handles objSMS.NewUSSDReceived
        Dim sMssg As String = ""
        ' Bare line feeds become CR LF, then doubled carriage returns are collapsed. For example,
        ' "A\nB" becomes "A\r\nB", and an existing "\r\n" first becomes "\r\r\n" and then "\r\n"
        ' again.
        sMssg = e.Message.Replace(Chr(10), vbNewLine).Replace(Chr(13) + Chr(13), Chr(13))
        sMssg &= vbNewLine + "STATUS: " + e.Status.ToString()

        MsgBox(sMssg, MsgBoxStyle.Information, "Attention")
    End Sub

    Private Sub btnManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnManual.Click
        Dim sFilename As String = ""
        Try
            ' The manual is expected beside the executable and is opened with the default handler
            ' for PDF files. On failure, the path is shown with the error.
            sFilename = System.IO.Path.Combine(Application.StartupPath, "manual.pdf")
            Process.Start(sFilename)
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & sFilename, MsgBoxStyle.Critical, "Warning")
        End Try
        
    End Sub

    Private Sub txtBirthdaySMStime_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBirthdaySMStime.TextChanged

    End Sub
    

    Private Sub txtBirthdaySMStime_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBirthdaySMStime.Validating
        Dim firstColonPos As Byte = 0, secondColonPos As Byte = 0, hour, minutes As Byte, seconds As Integer

        hour = 0 : minutes = 0 : seconds = 0

        ' The second colon is searched for after the first one. If there is no colon at all, the
        ' search starts at position 1 and returns 0.
        firstColonPos = InStr(txtBirthdaySMStime.Text, ":")
        secondColonPos = InStr((firstColonPos + 1), txtBirthdaySMStime.Text, ":")

        ' Only the exact shape HH:mm:ss with digits passes. The Like pattern already fixes the
        ' colons at positions 3 and 6. So "07:30:00" passes, while "7:30:00" and "07:30" get the
        ' format message.
        If firstColonPos = 3 And secondColonPos = 6 And txtBirthdaySMStime.Text Like "##:##:##" Then
            hour = Microsoft.VisualBasic.Left(txtBirthdaySMStime.Text, firstColonPos - 1)
            minutes = Microsoft.VisualBasic.Mid(txtBirthdaySMStime.Text, (firstColonPos + 1), (secondColonPos - firstColonPos) - 1)
            seconds = CInt(Microsoft.VisualBasic.Right(txtBirthdaySMStime.Text, 2))

            ' The fields are range-checked after the format check. For example, "24:00:00" and
            ' "12:60:00" are rejected. Setting e.Cancel keeps focus in the box until the time is
            ' valid.
            If hour >= 24 Or minutes >= 60 Or seconds >= 60 Then
                MsgBox("Invalid time", MsgBoxStyle.Critical, "Warning")
                e.Cancel = True
            End If
        Else
            MsgBox("Please use this format for time : HH:mm:ss (24hours format)", MsgBoxStyle.Critical, "Warning")
            e.Cancel = True
        End If
    End Sub

    Private Sub menuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuCopy.Click
        ' Copy, cut and paste send the matching Ctrl key to whichever control has focus, so they
        ' act on that control's own selection.
        SendKeys.Send("^(C)")
    End Sub

    Private Sub menuCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuCut.Click
        SendKeys.Send("^(X)")
    End Sub

    Private Sub menuPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuPaste.Click
        SendKeys.Send("^(V)")
    End Sub


    Private Sub chkClearScreen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkClearScreen.CheckedChanged
        Dim objCmd As New OleDb.OleDbCommand : If ocn.State = ConnectionState.Closed Then ocn.Open()
        objCmd.Connection = ocn

        ' The checkbox state is written straight to every tbGSettings row on each change, with no
        ' separate save step.
        If chkClearScreen.Checked Then
            objCmd.CommandText = "UPDATE tbGSettings SET fblClearScreenAfterSendSMS=TRUE"
        Else
            objCmd.CommandText = "UPDATE tbGSettings SET fblClearScreenAfterSendSMS=FALSE"
        End If
        objCmd.ExecuteNonQuery()

        objCmd.Dispose() : objCmd = Nothing
    End Sub

    Private Sub btnThisMonthBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThisMonthBD.Click
        ' Sending happens only after the user answers Yes. The next-month button follows the same
        ' pattern.
        If MsgBox("Send all this month birthday?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then SendThisMonthBirthdaySMS()
    End Sub

    Private Sub btnNextMonthBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextMonthBD.Click
        If MsgBox("Send all NEXT month birthday?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then SendNextMonthBirthdaySMS()
    End Sub

    Private Sub txtSearchInbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchInbox.TextChanged
        ' Single quotes in the search text are doubled so they stay literal inside the filter. For
        ' example, "O'Neil" becomes "O''Neil". Rows match when the text appears anywhere in the
        ' number or the message. The other search boxes build the same filter for their own
        ' binding source.
        BindingSourceInbox.Filter = ("fstMobileNo LIKE '%" & Replace(txtSearchInbox.Text, "'", "''") & "%' OR fstMessage LIKE '%" & Replace(txtSearchInbox.Text, "'", "''") & "%'")
    End Sub

    Private Sub CopyMobileNumberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyMobileNumberToolStripMenuItem.Click
        ' The RowCount check avoids reading a current row from an empty grid. The copied value is
        ' the current row's fourth cell, at index 3.
        If dgInbox.RowCount > 0 Then
            Clipboard.SetText(dgInbox.CurrentRow.Cells(3).Value)
        End If
    End Sub

    Private Sub txtSearchOutbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchOutbox.TextChanged
        BindingSourceOutbox.Filter = ("fstMobileNo LIKE '%" & Replace(txtSearchOutbox.Text, "'", "''") & "%' OR fstMessage LIKE '%" & Replace(txtSearchOutbox.Text, "'", "''") & "%'")
    End Sub

    Private Sub txtSearchFailed_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchFailed.TextChanged
        BindingSourceFailed.Filter = ("fstMobileNo LIKE '%" & Replace(txtSearchFailed.Text, "'", "''") & "%' OR fstMessage LIKE '%" & Replace(txtSearchFailed.Text, "'", "''") & "%'")
    End Sub

    Private Sub txtSearchSent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchSent.TextChanged
        BindingSourceSent.Filter = ("fstMobileNo LIKE '%" & Replace(txtSearchSent.Text, "'", "''") & "%' OR fstMessage LIKE '%" & Replace(txtSearchSent.Text, "'", "''") & "%'")
    End Sub

    Private Sub txtSearchScheduled_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchScheduled.TextChanged
        BindingSourceScheduled.Filter = ("fstMobileNo LIKE '%" & Replace(txtSearchScheduled.Text, "'", "''") & "%' OR fstMessage LIKE '%" & Replace(txtSearchScheduled.Text, "'", "''") & "%'")
    End Sub

End Class
