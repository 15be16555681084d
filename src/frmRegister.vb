''' <summary>
''' Collects a user's registration details, checks them and sends them as a plain-text message. On
''' load, the form fills its identification fields: the serial code from clsFindComputerName, the
''' machine name, and a version value read from frmMain. The send button checks the input and builds
''' two nearly identical text bodies from the textboxes, frmMain.Edition and
''' frmAbout.lblVersion.Text. It copies one body to the clipboard, passes the other to
''' clsSendEmail.SendEmailInBackground, then shows a notice and closes the form.
''' </summary>
Public Class frmRegister

    ''' <summary>
    ''' These boxes are filled before the user sees the form, and the send handler reads them back
    ''' from the textboxes, so what is displayed here is what goes into both message bodies.
    ''' </summary>
    Private Sub frmRegister_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ClassFindComputer As New WeldaLio.clsFindComputerName

        ' The returned text becomes the "Serial code" line of both bodies; what the two arguments
        ' control is decided inside clsFindComputerName.
        Me.txtBoxSerialCode.Text = ClassFindComputer.FindComputerName(30, True)

        Me.txtBoxComputerName.Text = My.Computer.Name

        ' This box shows frmMain.ObjectValue6, while both message bodies take their version from
        ' frmAbout.lblVersion.Text, so the sent version can differ from the one shown here.
        Me.txtBoxVersion.Text = frmMain.ObjectValue6

        Exit Sub

    End Sub

    Private Sub btnSendEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendEmail.Click

        ' Occupation and the re-typed email are not checked here, and an empty occupation produces
        ' an empty "Occupation:" line. If any one of the five boxes is empty, nothing is copied or
        ' sent.
        If Me.txtBoxFirstName.Text = "" Or Me.txtBoxLastName.Text = "" Or Me.txtBoxCountry.Text = "" Or Me.txtBoxEmail.Text = "" Or Me.txtBoxOrderNumber.Text = "" Then
            MsgBox("Please fill all required fields marked by asterisk (*).", MsgBoxStyle.Exclamation, "Required Information Is Missing")
            Exit Sub
        End If

        ' The two strings must match exactly, so a trailing space in only one box is enough to
        ' reject the address.
        If Me.txtBoxEmail.Text = Me.txtBoxReTypedEmail.Text Then

        Else
            MsgBox("The 'Email' field is not the same as the 'Re-type Email' field. Please check the email address.", _
                MsgBoxStyle.Exclamation, "Email Address Error")
            Exit Sub
        End If

        'Send the email with the registration details

        Dim mailSendTo As String
        mailSendTo = "support@vendor.example"

        Dim lenOfVersion As Integer
        Dim mailSubject As String
        Dim strVersion As String

        strVersion = frmAbout.lblVersion.Text
        lenOfVersion = strVersion.Length
        mailSubject = ""

        ' If Edition is neither "Pro" nor "Basic", the subject stays empty.
        If frmMain.Edition = "Pro" Then
            mailSubject = "Register WeldaLio Pro"
        ElseIf frmMain.Edition = "Basic" Then
            mailSubject = "Register WeldaLio Basic"
        End If

        Dim newsleterFromZentavan As String
        newsleterFromZentavan = ""

        ' Anything other than Checked, including an indeterminate checkbox, is reported as "No".
        If Me.chkOffersFromZentavan.CheckState = CheckState.Checked Then
            newsleterFromZentavan = "Yes"
        Else
            newsleterFromZentavan = "No"
        End If

        Dim newsleterFromPartners As String
        newsleterFromPartners = ""

        If Me.chkContactFromPartners.CheckState = CheckState.Checked Then
            newsleterFromPartners = "Yes"
        Else
            newsleterFromPartners = "No"
        End If

        ' This body goes to the clipboard for manual sending, so it starts with the recipient and
        ' subject lines that a user would need when writing the message by hand.
        Dim mailBody1 As New System.Text.StringBuilder
        mailBody1.Append("To:                            " + mailSendTo)
        mailBody1.Append(ControlChars.CrLf)
        mailBody1.Append("Subject:                    " + mailSubject)
        mailBody1.Append(ControlChars.CrLf)
        mailBody1.Append("------------------------------------------------------------------------------")
        mailBody1.Append(ControlChars.CrLf)
        mailBody1.Append("First name:                " + txtBoxFirstName.Text)
        mailBody1.Append(ControlChars.CrLf)
        mailBody1.Append("Last name:                " + txtBoxLastName.Text)
        mailBody1.Append(ControlChars.CrLf)
        mailBody1.Append("Country:                    " + txtBoxCountry.Text)
        mailBody1.Append(ControlChars.CrLf)
        mailBody1.Append("Email:                       " + txtBoxEmail.Text)
        mailBody1.Append(ControlChars.CrLf)
        mailBody1.Append("Order number:           " + txtBoxOrderNumber.Text)
        mailBody1.Append(ControlChars.CrLf)
        mailBody1.Append("Occupation:               " + txtOccupation.Text)
        mailBody1.Append(ControlChars.CrLf)
        mailBody1.Append("Offers from Zentavan:   " + newsleterFromZentavan)
        mailBody1.Append(ControlChars.CrLf)
        mailBody1.Append("Offers from partners:   " + newsleterFromPartners)
        mailBody1.Append(ControlChars.CrLf)
        mailBody1.Append("------------------------------------------------------------------------------")
        mailBody1.Append(ControlChars.CrLf)
        mailBody1.Append("Serial code:               " + txtBoxSerialCode.Text)
        mailBody1.Append(ControlChars.CrLf)
        mailBody1.Append("Computer name:        " + txtBoxComputerName.Text)
        mailBody1.Append(ControlChars.CrLf)
        mailBody1.Append("WeldaLio Version:    " + frmAbout.lblVersion.Text)

        ' This is the same as mailBody1 without the To and Subject lines, because the sender
        ' receives those as separate arguments. Any change to the field layout must be made in
        ' both builders.
        Dim mailBody2 As New System.Text.StringBuilder
        mailBody2.Append("First name:                " + txtBoxFirstName.Text)
        mailBody2.Append(ControlChars.CrLf)
        mailBody2.Append("Last name:                " + txtBoxLastName.Text)
        mailBody2.Append(ControlChars.CrLf)
        mailBody2.Append("Country:                    " + txtBoxCountry.Text)
        mailBody2.Append(ControlChars.CrLf)
        mailBody2.Append("Email:                       " + txtBoxEmail.Text)
        mailBody2.Append(ControlChars.CrLf)
        mailBody2.Append("Order number:           " + txtBoxOrderNumber.Text)
        mailBody2.Append(ControlChars.CrLf)
        mailBody2.Append("Occupation:               " + txtOccupation.Text)
        mailBody2.Append(ControlChars.CrLf)
        mailBody2.Append("Offers from Zentavan:   " + newsleterFromZentavan)
        mailBody2.Append(ControlChars.CrLf)
        mailBody2.Append("Offers from partners:   " + newsleterFromPartners)
        mailBody2.Append(ControlChars.CrLf)
        mailBody2.Append("------------------------------------------------------------------------------")
        mailBody2.Append(ControlChars.CrLf)
        mailBody2.Append("Serial code:               " + txtBoxSerialCode.Text)
        mailBody2.Append(ControlChars.CrLf)
        mailBody2.Append("Computer name:        " + txtBoxComputerName.Text)
        mailBody2.Append(ControlChars.CrLf)
        mailBody2.Append("WeldaLio Version:    " + frmAbout.lblVersion.Text)

        ' The clipboard is filled before the send attempt, so the text is already available when
        ' the notice below tells the user to paste it.
        My.Computer.Clipboard.SetText(mailBody1.ToString)

        Dim Send As New WeldaLio.clsSendEmail
        Dim sentSuccessfuly As Boolean

        sentSuccessfuly = Send.SendEmailInBackground("support@vendor.example", mailSubject, mailBody2.ToString)

        If sentSuccessfuly = False Or sentSuccessfuly = True Then
            MsgBox("WeldaLio had a problem and could not send the registration Email automatically." + vbCrLf + _
              "The registration text was copied to the clipboard." + vbCrLf + _
              "Please paste the text into an email message and send it to:" + vbCrLf + vbCrLf + _
              "support@vendor.example" + vbCrLf + vbCrLf + _
              "We apologize for the inconvenience and thank you for your patience.", MsgBoxStyle.Exclamation, "WeldaLio Could Not Send Email Automatically")
        End If

        ' Closing discards the typed fields, but the clipboard still holds the full registration
        ' text.
        Me.Close()

    End Sub
End Class
