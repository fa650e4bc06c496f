''' <summary>
''' Runs the trial-and-registration dialog. On load it turns the figure from Restrictions.TrialValid
''' into a days-left message, and once the trial is over it swaps the continue button for one that
''' ends the program. The user can open the purchase page, or enter a name and a code typed as four
''' four-character groups; each group's TextChanged handler upper-cases the input, moves focus
''' forward and calls Check16DigitCode to gate the verify button. Verifying joins the groups with
''' hyphens and passes them with the name to Restrictions.ax, and a True result reveals the license
''' panel, whose text WriteFullVersionLicense fills on load. Accepting hands the same name and code
''' to Restrictions.Rec and closes the form, while declining returns to code entry. Panels are
''' switched only by toggling Visible, so each handler also hides the panels that should not show.
''' </summary>
Public Class frmEvaluation

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enables the verify button only when every group holds exactly four characters; groups of 4,
    ''' 4, 4 and 3 characters leave it disabled. VB's And does not short-circuit, so all four
    ''' lengths are read on every call.
    ''' </summary>
    Public Sub Check16DigitCode()

        If Len(txtSet1.Text) = 4 And Len(txtSet2.Text) = 4 And Len(txtSet3.Text) = 4 And Len(txtSet4.Text) = 4 Then
            cmdVerifyReg.Focus()
            cmdVerifyReg.Enabled = True
        Else
            cmdVerifyReg.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Builds the agreement shown in txtLicense as one fixed string that does not depend on form
    ''' state. Each paragraph is appended after two line breaks, so a blank line separates
    ''' paragraphs.
    ''' </summary>
    Public Function WriteFullVersionLicense() As String

        ' Any runtime error jumps to the next statement, so the function still returns whatever
        ' text was assembled.
        On Error Resume Next

        ' Despite its name, this holds a carriage return plus line feed, the break a multiline
        ' Windows text box needs to start a new line.
        Dim strVbLf As String = Chr(13) + Chr(10)
        Dim strLicense As String = "Contoso Software License Agreement and Limited Warranty"
        strLicense &= strVbLf & strVbLf & "This is a contract (""LICENSE AGREEMENT""). Contoso Software Pty. Ltd. (""CONTOSO SOFTWARE"") shall license the accompanying software product (which includes but is not limited to computer software, accompanying media and documentation) (""SOFTWARE PRODUCT"") to you (either an individual or single entity) provided you agree to be bound by all the terms and conditions of this LICENSE AGREEMENT. By installing, copying or otherwise using the SOFTWARE PRODUCT you indicate that you agree to the terms and conditions of this LICENSE AGREEMENT. If you do not agree to the terms and conditions of this LICENSE AGREEMENT, do not install, copy or otherwise use the SOFTWARE PRODUCT. You may promptly return the unused SOFTWARE PRODUCT to the place of purchase for a refund."
        strLicense &= strVbLf & strVbLf & "Grant of License: The SOFTWARE PRODUCT is licensed, not sold. Provided you agree to all the terms and conditions of this LICENSE AGREEMENT, CONTOSO SOFTWARE grants to you a personal nonexclusive license to use this copy and only this copy of the SOFTWARE PRODUCT on either (a) a single computer at a single location at any one time and permit an unlimited number of people within your organisation/household/business/company/institution to use the SOFTWARE PRODUCT; or (b) multiple computers that you own provided that you are the only person using the SOFTWARE PRODUCT. You must select whether you want to use the SOFTWARE PRODUCT subject to license option (a) or (b) prior to installation; you may not change to the other licensing option at a later date."
        strLicense &= strVbLf & strVbLf & "Ownership and Copyright Restrictions: The SOFTWARE PRODUCT is owned by CONTOSO SOFTWARE and/or its suppliers and is protected by Australian copyright law and international copyright treaties. This LICENSE AGREEMENT does not grant you any intellectual property rights in the SOFTWARE PRODUCT. CONTOSO SOFTWARE and/or its suppliers shall retain a full and complete title to the SOFTWARE PRODUCT, and all copies of it, regardless of the media or form on or in which they may exist, including copies which are made in violation of this LICENSE AGREEMENT. You must treat the SOFTWARE PRODUCT like any other copyrighted material, except that you may make a single copy of the SOFTWARE PRODUCT's installation file(s) solely for backup or archival purposes."
        strLicense &= strVbLf & strVbLf & "Electronic Purchase: If you acquired this SOFTWARE PRODUCT by means of an electronic (Internet) purchase through a retailer who has been authorised to do so by CONTOSO SOFTWARE, you may make a one additional backup copy of the SOFTWARE PRODUCT onto a permanent storage medium (such as a CD-ROM) that you designate for that purpose and which will then become part of the SOFTWARE PRODUCT."
        strLicense &= strVbLf & strVbLf & "Restrictions on Decompilation, Disassembly, Reverse Engineering, and Modification: You may not adapt, translate, decompile, disassemble, reverse engineer, or modify the SOFTWARE PRODUCT or any of its components, except and only limited to the extent that such activity is expressly permitted by applicable law notwithstanding this limitation."
        strLicense &= strVbLf & strVbLf & "Restriction on the Separation of Components: The SOFTWARE PRODUCT is licensed as a single product; whose component parts may not be separated."
        strLicense &= strVbLf & strVbLf & "Rental: You may not rent, lease, sublicense, or lend the SOFTWARE PRODUCT or any of its components."
        strLicense &= strVbLf & strVbLf & "Redistributable Components: The SOFTWARE PRODUCT may contain redistributable components in the form of sample code and clip-art; which remain the property of CONTOSO SOFTWARE.  Regardless of any modifications that you make, you may not distribute any files except those that CONTOSO SOFTWARE has expressly designated for this purpose and only in conjunction with and part of a webpage. Redistributables may not be rented, leased, lent, or sold."
        strLicense &= strVbLf & strVbLf & "Transfer of License: You may transfer the entire SOFTWARE PRODUCT (which includes all accompanying component parts and documentation) on a permanent basis provided that you retain no copies and the recipient agrees to the terms and conditions of the LICENSE AGREEMENT.  If the SOFTWARE PRODUCT is an upgrade, any transfer must include all prior versions of the SOFTWARE PRODUCT."
        strLicense &= strVbLf & strVbLf & "Upgrades: If the SOFTWARE PRODUCT is an upgrade from another product version, that product forms part of the SOFTWARE PRODUCT and constitutes a single product.  You may use the upgraded version of the SOFTWARE PRODUCT only in accordance with the LICENSE AGREEMENT.  Any transfer of the SOFTWARE PRODUCT must include the product that the SOFTWARE PRODUCT upgrades."
        strLicense &= strVbLf & strVbLf & "Storage and Use over a Network: You may store or install the SOFTWARE PRODUCT on a network server, used only to install or run the SOFTWARE PRODUCT on your other computers over an internal network; you must, however, acquire and dedicate a license for each individual computer on which the SOFTWARE PRODUCT is installed or run from. A license for the SOFTWARE PRODUCT may not be shared or used concurrently on different computers."
        strLicense &= strVbLf & strVbLf & "Volume License Certificate: If you acquired this LICENSE AGREEMENT in conjunction with a Volume License Certificate issued by CONTOSO SOFTWARE for the SOFTWARE PRODUCT, you may use the additional number of copies of the SOFTWARE PRODUCT as authorised on the CONTOSO SOFTWARE Volume License Certificate."
        strLicense &= strVbLf & strVbLf & "Termination: CONTOSO SOFTWARE may terminate this LICENSE AGREEMENT if you fail to comply with the terms and conditions outlined in the LICENSE AGREEMENT. In such event, you must destroy all copies of the SOFTWARE PRODUCT and its components."
        strLicense &= strVbLf & strVbLf & "Validity of Contract: If any section of this contract shall be deemed to be illegal, invalid or not applicable by a court, the remainder of the contract shall remain intact and valid."
        strLicense &= strVbLf & strVbLf & "Choice of Law and Choice of Forum: This LICENSE AGREEMENT shall be governed and interpreted under the laws of the State of Queensland, Australia. Any dispute or claim arising out of this contract, use of the SOFTWARE PRODUCT and/or any other related legal issue shall be heard and settled in a court in the city of Brisbane in the state of Queensland, Australia."
        strLicense &= strVbLf & strVbLf & "Limited Warranty and Disclaimer: CONTOSO SOFTWARE warrants that the SOFTWARE PRODUCT will perform substantially in accordance with the accompanying documentation for a ninety (90) day period following your receipt of the SOFTWARE PRODUCT. To make a warranty claim, you must return the SOFTWARE PRODUCT to the location where you obtained it along with a copy of your sales receipt within the ninety (90) day period. If the SOFTWARE PRODUCT does not perform substantially in accordance with the accompanying documentation, the entire and exclusive liability and remedy shall be limited to either, at CONTOSO SOFTWARE's discretion, (a) the repair or replacement of the SOFTWARE PRODUCT; or (b) a refund of the license fee you paid for the SOFTWARE PRODUCT."
        strLicense &= strVbLf & strVbLf & "The entire risk as to the quality and performance of the SOFTWARE PRODUCT is with you. CONTOSO SOFTWARE does not warrant that the functions contained in the SOFTWARE PRODUCT will meet your requirements or that the operation of the SOFTWARE PRODUCT will be error free. As when using any software, you should always make regular backups of your work. CONTOSO SOFTWARE does not make any warranty as to the accuracy, reliability or content of any information contained in the SOFTWARE PRODUCT or to the results that may be obtained from its use. The SOFTWARE PRODUCT is provided on an ""as is"" basis. No oral or written information or advice provided by CONTOSO SOFTWARE, its dealers, distributors, agents or employees shall create a warranty or in any way increase the scope of this limited warranty."
        strLicense &= strVbLf & strVbLf & "Limitation of Liability: To the maximum extent permitted by applicable law, CONTOSO SOFTWARE and/or its suppliers shall in no event be liable to you or any other person for any damages whatsoever (including but not limited to, damages for loss of business or profits, interruption to business, loss of information, or for any other indirect or consequential loss) arising out of the use of, or inability to use, or supply, or non-supply, of the SOFTWARE PRODUCT or any support services, even if CONTOSO SOFTWARE was advised of the possibility of such problems. CONTOSO SOFTWARE's total liability is limited to the amount actually paid by you for the SOFTWARE PRODUCT or $5.00 Australian dollars."
        strLicense &= strVbLf & strVbLf & "Contoso Software is a trademark of Contoso Software Pty. Ltd. ACN: 123 456 789."
        strLicense &= strVbLf & strVbLf & "(Contoso Software license agreement version: FULL4.0)"
        Return strLicense

    End Function

    ''' <summary>
    ''' Switches to the purchase panel, then opens the purchase page with the shell's default
    ''' handler for web addresses.
    ''' </summary>
    Public Sub CommenceRegistrationProcess()

        ' A failure to launch the browser is ignored and leaves the purchase panel showing.
        On Error Resume Next

        pnlToPurchaseProduct.Visible = True
        pnlAboutTrial.Visible = False
        pnlActivate.Visible = False

        System.Diagnostics.Process.Start("http://purchase.contoso.example")

    End Sub

    Private Sub cmdPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPurchase.Click

        CommenceRegistrationProcess()

    End Sub

    Private Sub cmdContinueUnregistered_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdContinueUnregistered.Click

        ' Closes only this dialog; unlike cmdClose_Click it does not end the process, so code
        ' after the point that showed this form keeps running.
        Me.Close()

    End Sub

    ''' <summary>
    ''' The days shown are 30 plus the value of Restrictions.TrialValid, so a value of -25 reads as
    ''' 5 days. That default wording is then replaced in three cases: -29, -30, and -31 or below.
    ''' </summary>
    Private Sub frmEvaluation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim intTrialDaysLeft As Integer

        intTrialDaysLeft = Restrictions.TrialValid

        lblTrial.Text = "Your trial expires in " & CStr(30 + Restrictions.TrialValid) & " days."

        ' Worked case: -29 + 30 = 1, so the message uses the singular "day" and adds a prompt to
        ' register.
        If intTrialDaysLeft = -29 Then

            lblTrial.Text = "Your trial expires in " & CStr(30 + Restrictions.TrialValid) & " day. Register now using the 'Purchase' button above so you can continue using this program after the trial expires."

        ElseIf intTrialDaysLeft = -30 Then

            ' Here -30 + 30 would read as zero days, so the message says the trial ends tomorrow
            ' instead.
            lblTrial.Text = "Your trial expires tomorrow. Please register now using the 'Purchase' button above so you can continue using this program."

        ElseIf intTrialDaysLeft <= -31 Then

            ' At -31 or lower the trial is over. The continue button is hidden and cmdClose is
            ' shown, so the user can no longer dismiss the dialog and keep running.
            lblTrial.Text = "Your trial has expired. To continue using this program, click the 'Purchase' button above to obtain the full version."
            cmdClose.Visible = True
            cmdContinueUnregistered.Visible = False
            ' Focus goes to Purchase so that pressing Enter starts the purchase.
            cmdPurchase.Focus()

        End If

        'Display license
        txtLicense.Text = WriteFullVersionLicense()

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        On Error Resume Next

        ' DialogResult is set to No, and then End stops the whole process at once, so no code
        ' after the call that showed this form runs.
        Me.DialogResult = Windows.Forms.DialogResult.No

        End

    End Sub

    ''' <summary>
    ''' Shows the name and code entry panel and hides the others, including the activation options,
    ''' which come back only after a failed verification.
    ''' </summary>
    Private Sub cmdRegistrationCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegistrationCode.Click

        On Error Resume Next

        pnlActivate.Visible = True
        pnlToPurchaseProduct.Visible = False
        pnlAboutTrial.Visible = False
        pnlActivationOptions.Visible = False
        ' Focus starts on the name field because the check uses the name together with the code.
        txtRegistrationName.Focus()

    End Sub

    ''' <summary>
    ''' The groups are checked in order. The first one shorter than four characters triggers the
    ''' warning, has its text selected so typing replaces it, receives focus, and ends the handler.
    ''' Only lengths below four are rejected here.
    ''' </summary>
    Private Sub cmdVerifyReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerifyReg.Click

        On Error Resume Next

        If Len(txtSet1.Text) < 4 Then
            MsgBox("Please enter the full registration code", MsgBoxStyle.Exclamation, "Registration Code")
            txtSet1.SelectionStart = 0
            txtSet1.SelectionLength = Len(txtSet1.Text)
            txtSet1.Focus()
            Exit Sub
        End If

        If Len(txtSet2.Text) < 4 Then
            MsgBox("Please enter the full registration code", MsgBoxStyle.Exclamation, "Registration Code")
            txtSet2.SelectionStart = 0
            txtSet2.SelectionLength = Len(txtSet2.Text)
            txtSet2.Focus()
            Exit Sub
        End If

        If Len(txtSet3.Text) < 4 Then
            MsgBox("Please enter the full registration code", MsgBoxStyle.Exclamation, "Registration Code")
            txtSet3.SelectionStart = 0
            txtSet3.SelectionLength = Len(txtSet3.Text)
            txtSet3.Focus()
            Exit Sub
        End If

        If Len(txtSet4.Text) < 4 Then
            MsgBox("Please enter the full registration code", MsgBoxStyle.Exclamation, "Registration Code")
            txtSet4.SelectionStart = 0
            txtSet4.SelectionLength = Len(txtSet4.Text)
            txtSet4.Focus()
            Exit Sub
        End If

        ' The groups are joined with hyphens before the call, so AB12, CD34, EF56 and GH78 become
        ' AB12-CD34-EF56-GH78. A True result swaps the entry panel for the license panel and
        ' focuses the license text so it is read before accepting.
        If Restrictions.ax(txtRegistrationName.Text, txtSet1.Text & "-" & txtSet2.Text & "-" & txtSet3.Text & "-" & txtSet4.Text) = True Then
            pnlLicense.Visible = True
            pnlStandardReg.Visible = False
            txtLicense.Focus()
        Else
            MsgBox("The registration code you have entered does not appear to be valid." & vbCrLf & vbCrLf & "Please check that you have entered the user name and registration code exactly the way they appear on your receipt." & vbCrLf & vbCrLf & "If you have registered and the problem persists, please contact Contoso Software via our website at www.contoso.example/.", MsgBoxStyle.Exclamation, "Invalid Registration Code")
            ' After a failure the activation options panel is shown again so another route can be
            ' chosen, while the typed name and code stay in place for correction.
            pnlActivationOptions.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Declining records nothing; it only returns to the entry panel and leaves the typed name and
    ''' code intact.
    ''' </summary>
    Private Sub cmdLicenseDecline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLicenseDecline.Click

        On Error Resume Next

        pnlStandardReg.Visible = True
        pnlLicense.Visible = False

    End Sub

    Private Sub cmdLicenseAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLicenseAccept.Click

        On Error Resume Next

        ' The name and code are rebuilt exactly as in cmdVerifyReg_Click, so Rec receives the same
        ' pair that was checked. In this form's code the license panel becomes visible only after
        ' that check returns True.
        Restrictions.Rec(txtRegistrationName.Text, txtSet1.Text & "-" & txtSet2.Text & "-" & txtSet3.Text & "-" & txtSet4.Text)
        ' Because of On Error Resume Next, an error from Rec is ignored and the form closes either
        ' way.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Keeps the group upper-case as it is typed and moves on once it is full; the other three
    ''' group handlers follow the same steps.
    ''' </summary>
    Private Sub txtSet1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSet1.TextChanged

        On Error Resume Next

        Dim intCursorPosition As Integer

        ' Assigning Text moves the caret to the start, so its position is saved and restored to
        ' let typing continue where it was.
        intCursorPosition = txtSet1.SelectionStart
        txtSet1.Text = UCase(txtSet1.Text)
        txtSet1.SelectionStart = intCursorPosition

        ' At four characters focus jumps to the next group, so a code can be typed straight
        ' through without tabbing.
        If Len(txtSet1.Text) = 4 Then txtSet2.Focus()
        Check16DigitCode()

    End Sub

    ''' <summary>
    ''' Same steps as the first group, advancing to the third group when full.
    ''' </summary>
    Private Sub txtSet2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSet2.TextChanged

        On Error Resume Next

        Dim intCursorPosition As Integer

        intCursorPosition = txtSet2.SelectionStart
        txtSet2.Text = UCase(txtSet2.Text)
        txtSet2.SelectionStart = intCursorPosition

        If Len(txtSet2.Text) = 4 Then txtSet3.Focus()
        Check16DigitCode()

    End Sub

    ''' <summary>
    ''' Same steps as the first group, advancing to the last group when full.
    ''' </summary>
    Private Sub txtSet3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSet3.TextChanged

        On Error Resume Next

        Dim intCursorPosition As Integer

        intCursorPosition = txtSet3.SelectionStart
        txtSet3.Text = UCase(txtSet3.Text)
        txtSet3.SelectionStart = intCursorPosition

        If Len(txtSet3.Text) = 4 Then txtSet4.Focus()
        Check16DigitCode()

    End Sub

    Private Sub txtSet4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSet4.TextChanged

        On Error Resume Next

        Dim intCursorPosition As Integer

        intCursorPosition = txtSet4.SelectionStart
        txtSet4.Text = UCase(txtSet4.Text)
        txtSet4.SelectionStart = intCursorPosition

        ' Here the check runs before focus moves, because a disabled button cannot take focus and
        ' Check16DigitCode is what enables it.
        Check16DigitCode()

        If Len(txtSet4.Text) = 4 Then cmdVerifyReg.Focus()

    End Sub

    Private Sub lblAuroraWebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAuroraWebsite.Click

        On Error Resume Next

        ' Opens the product website with the default browser; a failed launch is ignored.
        System.Diagnostics.Process.Start("http://www.product-home.example")

    End Sub

    Private Sub lblRenlaNoWebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRenlaNoWebsite.Click

        On Error Resume Next

        ' Opens the publisher's website the same way, also ignoring a failed launch.
        System.Diagnostics.Process.Start("http://www.contoso.example")

    End Sub

End Class
