' Rebuilds the telephone-system settings area of the main form each time a different system type
' is picked in the pbxType list. The handler first hides every optional input panel and puts
' labels, sizes, anchors and flags back to their defaults. A single Select Case on the upper-cased
' list text then turns on only the panels that type needs, relabels shared input boxes, writes the
' explanation text, and may override the Tag values on pbxType and lnkNotes. After the switch,
' tenant and branding settings run last, so they override whatever any case chose. The result is
' left on controls: the Tags, a comma-separated code list in lConfig.Tag, and the enabled state of
' pbxButtons.
Imports System.ComponentModel

Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic.CompilerServices
Imports UCClient.User
Imports UCClientUi

Imports System.Threading


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Runs on every SelectedIndexChanged of pbxType, so it runs again whenever the index changes,
    ''' whether the user or code changes it. Each run resets the layout from scratch, so the visible
    ''' panels depend only on the current text and the branding and global state. That does not hold
    ''' for the values some branches write and never reset: pbxMUX.Checked, pbxIP.Text,
    ''' pbxTrunk.Text and pbxAutoCreate.Checked keep whatever an earlier run left in them.
    ''' </summary>
    Private Sub pbxType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles pbxType.SelectedIndexChanged
        ' Unstructured error handling: from here on, any run-time error in this method jumps to L0
        ' instead of propagating to the caller.
        On Error GoTo L0

        ' On normal entry, jumps over the handler block so DealError is not called when there is
        ' no error.
        GoTo L1
L0:
        ' The message passed on is the error text followed by two spaces, "@", two spaces and the
        ' method name. For example, a description "Object reference not set" becomes "Object
        ' reference not set  @  pbxType_SelectedIndexChanged".
        DealError(Err.Description & "  @  pbxType_SelectedIndexChanged")
        ' Resume Next continues with the statement after the one that failed. A single failing
        ' assignment therefore does not stop the rest of the chosen case or the branding overrides
        ' at the end. The handler stays armed, so each later error in the same run is reported and
        ' skipped the same way.
        Resume Next

L1:
        ' Default code list. Any case that does not assign l leaves it as "DE", and that value is
        ' written to lConfig.Tag near the end of the method.
        Dim l As String = "DE"

        ' Every optional input panel is hidden first so nothing shown for the previous selection
        ' stays on screen. Each case then switches on only the panels it needs. The explanation
        ' panel is the one panel that defaults to visible; a single case hides it.
        pnlPbxAuto.Visible = False
        pnlPbxIp.Visible = False
        pnlPbxPassword.Visible = False
        pnlPbxPort.Visible = False
        pnlPbxTrunk.Visible = False
        pnlPbxTrunks.Visible = False
        pnlPbxUser.Visible = False
        pnlPbxTsapi.Visible = False
        pnlPbxDemo.Visible = False
        pnlPbxTrunkLength.Visible = False
        pnlPbxAsterisk.Visible = False
        pnlPbxFastDevices.Visible = False
        pnlPbxExplanation.Visible = True
        pbxExplanation.Text = ""

        ' Several cases reuse these shared labels for other purposes, such as a context, instance,
        ' domain, token or password caption. Restoring the default captions here keeps a relabel
        ' from one selection from appearing under a different system type.
        lblPassword.Text = QT("&Password:", True, "", "")
        lblIP.Text = QT("&IP address:", True, "", "")
        lblIP2.Text = QT("I&P address:", True, "", "")
        lblPbxUser.Text = QT("&Username:", True, "", "")
        lblTrunkLength.Text = QT("Trunk &length:", True, "", "")

        ' The first/last range labels are restored because the relay case rewrites them to refer
        ' to extensions instead of trunks.
        LabelFirst.Text = QT("&First trunk:", True, "", "")
        LabelLast.Text = QT("&Last trunk:", True, "", "")

        ' The directory panel goes back to a height of 57 because one case shrinks it to 30. Other
        ' cases that show it therefore always get the full height.
        pnlMUX.Visible = False
        pnlPbxDirectory.Visible = False
        pnlPbxDirectory.Height = 57
        pnlAuerswald.Visible = False
        pnlPbxIp2.Visible = False
        pnlPBXVersion.Visible = False

        ' The picture key is the text before the first "-", with all spaces removed. Appending "-"
        ' guarantees InStr finds a dash, so a text with no dash is used whole. Example: "Abc
        ' Def-Gh" becomes "Abc Def-Gh-", InStr returns 8, Left keeps 7 characters ("Abc Def"), and
        ' Replace gives "AbcDef".
        pbxPicture.Image = GetPicture(Replace(Strings.Left(pbxType.Text, InStr(pbxType.Text & "-", "-") - 1), " ", ""))
        ' The picture panel and the auto-create panel are shown by default. The demonstration case
        ' hides the picture again, and a branding flag can hide the auto-create panel after the
        ' switch.
        pnlPicture.Visible = True
        pnlPbxAuto.Visible = True

        ' The default Tag is the first word of the list text. The appended space makes a one-word
        ' text come back whole: "Quux" becomes "Quux ", InStr returns 5, and Left keeps "Quux". An
        ' empty text gives InStr 1, so Left takes 0 characters and the Tag is "". Many cases below
        ' overwrite this Tag with a fixed string.
        pbxType.Tag = Strings.Left(pbxType.Text, InStr(pbxType.Text & " ", " ") - 1)
        ' The notes link takes the same first-word Tag unless a case sets its own value. Some
        ' cases set a different notes Tag while also replacing pbxType.Tag.
        lnkNotes.Tag = pbxType.Tag
        pbxAutoCreate.Enabled = True
        lnkNotes.Visible = True
        ' Width 272 and a top-left anchor are restored because one case stretches the explanation
        ' box to its panel and anchors it right. Without this reset, that stretching would carry
        ' over to every later selection.
        pbxExplanation.Width = 272
        pbxExplanation.Anchor = AnchorStyles.Top Or AnchorStyles.Left
        ' The second address box is unmasked here because one case turns it into a masked password
        ' box.
        pbxIP2.UseSystemPasswordChar = False


        ' Both sides are compared in upper case, so the match ignores the case of the list text.
        ' Every literal label is therefore written in upper case, since a lower-case literal could
        ' never match. The first matching Case wins. Texts with no matching label fall through to
        ' Case Else.
        Select Case UCase(pbxType.Text)
            ' This case value is computed at run time from QT's result, upper-cased to match the
            ' upper-cased selection. It is evaluated again on every run.
            Case UCase(QT("(None)", False, "", ""))
                lnkNotes.Visible = False

            ' The second address panel is shown here under a relabelled caption. The False
            ' assignments only repeat the reset state. The code list gets four entries instead of
            ' the default one.
            Case "3CX"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = False
                pnlPbxUser.Visible = False
                pnlPbxIp.Visible = False
                pnlPbxIp2.Visible = True
                lblIP2.Text = QT("&Instance:", True, "", "")
                pnlPbxPort.Visible = False
                pbxExplanation.Text = QT("For version <1> and later, please enter the Instance name.", False, "14", "")
                lnkNotes.Visible = True
                l = "DE,DP,DG,DT"

            Case "3COM NBX"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = False
                pnlPbxUser.Visible = False
                pnlPbxIp.Visible = True
                pbxExplanation.Text = ""

            ' The user, password, address and trunk panels are all shown. The explanation here is
            ' a literal string, not passed through QT.
            Case "ALLWORX"
                pnlPbxTrunk.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxIp.Visible = True
                pbxExplanation.Text = "Enter one of the user's login details. Ideally, every user will use the same password. If not, enter each extension's password individually on the 'Edit extension' page."

            Case "ALTIGEN"
                pnlPbxTrunk.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxIp.Visible = True
                l = "DE,DG,DT"
                pbxExplanation.Text = "Call control is not supported. Calls are monitored only."

            ' Three list texts share this branch. Both pbxType.Tag and lnkNotes.Tag are replaced
            ' with one fixed string, which discards the first-word Tag computed earlier. The
            ' second address panel is relabelled as a context and the port panel is shown.
            Case "ASTERISK", "ASTERISK (BETA)", "LCC"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxIp2.Visible = True
                lblIP2.Text = QT("Conte&xt:", True, "", "")
                pnlPbxPort.Visible = True
                pnlPbxTrunk.Visible = True
                pbxExplanation.Text = QT("Enter a 'context' to limit the extensions (ie for multi-tenanting).", False, "", "") & " " & QT("Limited call control is available.", False, "", "") & " " & QT("Please see documentation for further details.", False, "", "")
                l = "DE,DT"
                pbxType.Tag = "Asterisk"
                lnkNotes.Tag = "Asterisk"

            ' This case maps pbxType.Tag to the same fixed string as the branch above but gives
            ' the notes link its own Tag. Several later cases repeat that pattern, so many
            ' different list entries end up with an identical pbxType.Tag.
            Case "4COM"
                pnlPbxPassword.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxIp2.Visible = True
                lblIP2.Text = QT("&Directory server:", True, "", "")
                pnlPbxTrunk.Visible = True
                l = "DE,DT"
                pbxExplanation.Text = QT("Enter the IP address of the telephone system.", False, "", "") & " " & QT("Enter the IP address of the Directory Server.", False, "", "")
                pbxType.Tag = "Asterisk"
                lnkNotes.Tag = "4Com"


            Case "4PSA"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True
                lblPbxUser.Text = QT("&API key:", True, "", "")
                lblPassword.Text = QT("&Secret:", True, "", "")
                pbxExplanation.Text = QT("Enter an 'admin' level API key and secret.", False, "", "") & " " & QT("This will allow monitoring calls from all tenants.", False, "", "")
                l = "DE"


            Case "AXEOS"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxPassword.Visible = True
                l = "DE"


            ' This case and the next one do not set lnkNotes.Tag, so the notes link keeps the
            ' first word of the list text while pbxType.Tag becomes the shared fixed string.
            Case "FREEPBX"
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxTrunk.Visible = True
                l = "DE,DT"
                pbxExplanation.Text = QT("Enter the IP address of the telephone system.", False, "", "")
                pbxType.Tag = "Asterisk"

            Case "IQPBX", "MYPBX"
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxTrunk.Visible = True
                l = "DE,DT"
                pbxExplanation.Text = QT("Enter the IP address of the telephone system.", False, "", "")
                pbxType.Tag = "Asterisk"

            Case "CLEARVOX"
                pnlPbxIp.Visible = True
                pnlPbxTrunk.Visible = True
                l = "DE,DT"
                pbxExplanation.Text = QT("Enter the IP address of the telephone system.", False, "", "")
                pbxType.Tag = "Asterisk"
                lnkNotes.Tag = "Clearvox"

            Case "FONALITY"
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxTrunk.Visible = True
                l = "DE,DT"
                pbxExplanation.Text = QT("Enter the IP address of the telephone system.", False, "", "")
                pbxType.Tag = "Asterisk"
                lnkNotes.Tag = "Fonality"

            ' The context caption is written to lblIP2 even though pnlPbxIp2 stays hidden for this
            ' case. The explanation joins four QT results with single spaces.
            Case "IP CORTEX"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxIp2.Visible = False
                lblIP2.Text = QT("Conte&xt:", True, "", "")
                pnlPbxPort.Visible = False
                pnlPbxTrunk.Visible = True
                pbxExplanation.Text = QT("The username and password must be valid for both the web and AMI interfaces.", False, "", "") & " " & QT("Enter a 'context' to limit the extensions (ie for multi-tenanting).", False, "", "") & " " & QT("Limited call control is available.", False, "", "") & " " & QT("Please see documentation for further details.", False, "", "")
                l = "DE,DT"
                pbxType.Tag = "Asterisk"
                lnkNotes.Tag = "IPCortex"

            Case "GIGASET T640"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = False
                pnlPbxFastDevices.Visible = False
                pnlPbxIp.Visible = True
                pnlPbxIp2.Visible = False
                pnlPbxPort.Visible = False
                pnlPbxTrunk.Visible = True
                pbxExplanation.Text = QT("Please enter the password for user '<1>'", False, "admin", "")
                l = "DE,DT"
                pbxType.Tag = "Asterisk"
                lnkNotes.Tag = "GigasetT640"

            Case "GRANDSTREAM UCM", "SANGOMA FREEPBX"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxIp2.Visible = False
                pnlPbxPort.Visible = False
                pnlPbxTrunk.Visible = True
                pbxExplanation.Text = QT("Please enter the <1> username and password.", False, "AMI", "")
                l = "DE,DT"
                pbxType.Tag = "Asterisk"
                ' Unlike the default Tag, there is no appended space here. With no space InStr
                ' would return 0, and Strings.Left rejects a length of -1. Both texts matching
                ' this case contain a space, so the notes Tag is their first word: "Abc Def" gives
                ' InStr 4 and "Abc".
                lnkNotes.Tag = Strings.Left(pbxType.Text, InStr(pbxType.Text, " ") - 1)

            Case "ZYCOO COOVOX"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = False
                pnlPbxIp.Visible = True
                pnlPbxIp2.Visible = False
                pnlPbxPort.Visible = False
                pnlPbxTrunk.Visible = True
                pbxExplanation.Text = QT("In the 'Password' box, please enter the password for the '<1>' user.", False, "OPERATOR", "")
                l = "DE,DT"
                pbxType.Tag = "Asterisk"
                lnkNotes.Tag = Strings.Left(pbxType.Text, InStr(pbxType.Text, " ") - 1)

            ' Two list texts share this branch. Both map to one protocol-style Tag value that
            ' several other unrelated cases also use. The notes link is made visible explicitly.
            Case "AASTRA 400", "MITEL MIVOICE OFFICE 400"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pbxExplanation.Text = QT("The username and password are the same as those that are used for programming the telephone system.", False, "", "")
                pbxType.Tag = "CstaXml"
                lnkNotes.Tag = "Aastra400"
                lnkNotes.Visible = True

            Case "AASTRA 800", "AASTRA OPENCOM"
                pnlPbxIp.Visible = True
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pbxExplanation.Text = QT("SIP handsets have basic support (tracking calls and hangup only). Use Aastra 677x model handsets for best functionality.", False, "", "")
                pbxType.Tag = "Csta2"
                lnkNotes.Tag = "AastraOpenCom"
            ' No address, user or password panel is shown, only the trunk panel. pbxType.Tag keeps
            ' the first word computed before the switch; only the notes Tag changes.
            Case "AASTRA INTELLIGATE"
                pnlPbxIp.Visible = False
                pnlPbxPassword.Visible = False
                pnlPbxUser.Visible = False
                pnlPbxTrunk.Visible = True
                pbxExplanation.Text = QT("Please install the Aastra OIP Tapi driver for your version of OIP on the server prior to use.", False, "", "")
                lnkNotes.Tag = "AastraIntelligate"

            Case "AASTRA APPLICATION LINK"
                pnlPbxIp.Visible = True
                pnlPbxPort.Visible = True
                pnlPbxTrunk.Visible = True
                pbxExplanation.Text = ""
                pbxType.Tag = "MXONE"
                lnkNotes.Tag = "AASTRABP"

            Case "AASTRA MX"
                pnlPbxIp.Visible = True
                pnlPbxTrunk.Visible = True
                pbxExplanation.Text = ""
                pbxType.Tag = "CstaXml"
                lnkNotes.Tag = "AASTRAMX"

            Case "ALCATEL OMNIPCX OFFICE"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pbxExplanation.Text = QT("A '<1>' license is required on the telephone system.", False, "CSTA", "")
                lnkNotes.Tag = "AlcatelOxo"
                pbxType.Tag = "CSTA2"


            Case "ALCATEL OMNIPCX ENTERPRISE"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pbxExplanation.Text = QT("A '<1>' license is required on the telephone system.", False, "CSTA", "")
                lnkNotes.Tag = "AlcatelOxe"
                pbxType.Tag = "CSTA2"


            Case "AVAYA TSAPI"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxIp2.Visible = True
                lblIP2.Text = QT("&Stream:", True, "", "")
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pbxExplanation.Text = QT("Enter the TSAPI credentials above.", False, "", "")
                l = "DE,DA,DG"
                lnkNotes.Tag = "AvayaCM"

            ' The explanation panel is hidden and the extra credentials panel is brought to the
            ' front of the z-order. The address caption is built from two QT results joined by a
            ' space.
            Case "AVAYA CM", "AVAYA DEFINITY"
                pnlPbxTsapi.Visible = True
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                lblIP.Text = QT("PBX", False, "", "") & " " & QT("&IP address:", True, "", "")
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxExplanation.Visible = False
                pnlPbxTsapi.BringToFront()
                l = "DE,DA,DG"
                lnkNotes.Tag = "AvayaCM"


            ' The second address box is repurposed as a masked password field via
            ' UseSystemPasswordChar, and the main password label is relabelled too. Both changes
            ' are undone by the reset at the top on the next selection.
            Case "AVAYA IP OFFICE"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxIp2.Visible = True
                lblIP2.Text = QT("'<1>' password", True, "Monitor", "")
                lblPassword.Text = QT("'<1>' password", True, "System", "")
                pbxIP2.UseSystemPasswordChar = True
                pnlPbxPassword.Visible = True
                pbxExplanation.Text = QT("The IP Office permits two modes. Leave the passwords blank for evaluation mode, or enter the passwords if you want to connect using the CTI Link Pro licence.", False, "", "")
                pbxType.Tag = "IPOffice3"
                lnkNotes.Tag = "AvayaIPOffice"

            ' A type-specific panel is shown alongside the address and trunk panels, and the
            ' password label gets a different caption.
            Case "AUERSWALD COMMANDER", "AUERSWALD COMPACT"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlAuerswald.Visible = True
                lblPassword.Text = QT("TAPI &password:", True, "", "")
                pnlPbxPassword.Visible = True
                pbxExplanation.Text = QT("", False, "", "")
                pbxType.Tag = "Auerswald"

            ' The directory panel is shown at the reduced height of 30. Both address captions
            ' start with a literal prefix followed by QT's output for "server:".
            Case "BROADSOFT BROADWORKS"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxDirectory.Visible = True
                pnlPbxDirectory.Height = 30
                pbxExplanation.Text = ""
                lblIP.Text = "&EWS " & QT("server:", False, "", "")
                lblIP2.Text = "&XSP " & QT("server:", False, "", "")
                pbxType.Tag = "Broadsoft"
                lnkNotes.Tag = "Broadworks"

            Case "BROADSOFT M6"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pbxExplanation.Text = ""
                pbxType.Tag = "BroadsoftM6"
                lnkNotes.Tag = "M6"
                pbxExplanation.Text = QT("Enter the user id and password against the individual extensions.", False, "", "")

            Case "4COM HOSTED"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                ' The address panel is visible only when GetBrandingText returns an empty string
                ' for "Xsi". A non-empty branded value hides the box that would otherwise hold it.
                pnlPbxIp.Visible = Len(GetBrandingText("Xsi", "")) = 0
                pnlPbxDirectory.Visible = True
                pbxExplanation.Text = ""
                lblIP.Text = "&XSP " & QT("Server:", False, "", "")
                ' The address box is overwritten with the same branding value. When that value is
                ' empty, the box is emptied, so an address typed earlier is lost whenever this
                ' type is selected again. The explanation text set above is replaced two lines
                ' later.
                pbxIP.Text = GetBrandingText("Xsi", "")
                pbxType.Tag = "Broadsoft2"
                lnkNotes.Tag = "Broadworks"
                pbxExplanation.Text = QT("One of the member users is required for 'Group' or 'Enterprise' directory modes.", False, "", "")

            ' The trunk panel is hidden for this type. The address panel follows the same branding
            ' rule, and the box is filled from the branding value.
            Case "HORIZON"
                pnlPbxTrunk.Visible = False
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxIp.Visible = Len(GetBrandingText("Xsi", "")) = 0
                pbxIP.Text = GetBrandingText("Xsi", "")
                pnlPbxDirectory.Visible = True
                pbxExplanation.Text = ""
                pbxType.Tag = "Broadsoft3"
                lnkNotes.Tag = "Broadworks"
                pbxExplanation.Text = QT("One of the member users is required for 'Group' or 'Enterprise' directory modes.", False, "", "")

            ' Same address visibility rule as the branch above, but pbxIP.Text is not written, so
            ' the box keeps whatever it already held.
            Case "VODAFONE"
                pnlPbxTrunk.Visible = False
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxIp.Visible = Len(GetBrandingText("Xsi", "")) = 0
                pnlPbxDirectory.Visible = True
                pbxExplanation.Text = ""
                pbxType.Tag = "Broadsoft3"
                lnkNotes.Tag = "Broadworks"
                pbxExplanation.Text = QT("One of the member users is required for 'Group' or 'Enterprise' directory modes.", False, "", "")

            ' Three list texts share this branch. The following single-text branch matches it line
            ' for line except for the Tag value it assigns.
            Case "BROADSOFT XSI", "BROADWORKS XSI-CTI", "BROADWORKS XSI-TLS"

                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxIp.Visible = Len(GetBrandingText("Xsi", "")) = 0
                pnlPbxDirectory.Visible = True
                pbxExplanation.Text = ""
                lblIP.Text = "&XSP " & QT("server:", False, "", "")
                pbxType.Tag = "Broadsoft2"
                lnkNotes.Tag = "Broadworks"
                pbxExplanation.Text = QT("One of the member users is required for 'Group' or 'Enterprise' directory modes.", False, "", "")

            Case "BROADWORKS XSI-HTTP"

                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxIp.Visible = Len(GetBrandingText("Xsi", "")) = 0
                pnlPbxDirectory.Visible = True
                pbxExplanation.Text = ""
                lblIP.Text = "&XSP " & QT("server:", False, "", "")
                pbxType.Tag = "Broadsoft3"
                lnkNotes.Tag = "Broadworks"
                pbxExplanation.Text = QT("One of the member users is required for 'Group' or 'Enterprise' directory modes.", False, "", "")


            Case "CENTILE ISTRA"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxIp2.Visible = True
                lblIP2.Text = QT("Enterprise:", False, "", "")
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True
                pbxExplanation.Text = ""
                l = "DE"

            ' pbxType.Tag is assigned twice in this branch. The later assignment replaces the
            ' earlier one, so the Tag left for this case is "Tapi".
            Case "CISCO UCM"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = False
                pnlPbxUser.Visible = False
                pnlPbxIp.Visible = False
                pbxExplanation.Text = QT("Please install the Cisco Tapi driver for your version of UCM on the server prior to use.", False, "", "")
                pbxType.Tag = "CiscoUCM"
                lnkNotes.Tag = "CiscoUCM"
                pbxType.Tag = "Tapi"

            Case "CISCO CME", "CISCO UC500"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxIp.Visible = True
                pbxExplanation.Text = QT("Only handsets that have a username AND password can be monitored.", False, "", "")
                pbxType.Tag = "CiscoCME"
                lnkNotes.Tag = "CiscoCME"

            ' The first value is QT's result, upper-cased, and a fixed upper-case literal is also
            ' accepted. The demo panel is brought forward first and the explanation panel
            ' afterwards, so the explanation ends up in front in the z-order.
            Case UCase(QT("Demonstration", False, "", "")), "DEMONSTRATION MODE"
                pnlPbxDemo.Visible = True
                pnlPbxDemo.BringToFront()
                pbxExplanation.Text = QT("In demonstration mode calls will be simulated to provide activity.", False, "", "") & " " & QT("Enter extensions and numbers in the box provided to generate calls automatically.", False, "", "")
                pnlPbxExplanation.BringToFront()
                pbxType.Tag = "Demo"
                pnlPicture.Visible = False
                lnkNotes.Visible = False
                ' The code list for this case comes from branding, with the full five-code list
                ' passed as GetBrandingText's second argument.
                l = GetBrandingText("DeviceClasses", "DE,DT,DA,DP,DG")


            Case "DIGIUM SWITCHVOX"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxPort.Visible = False
                pnlPbxTrunk.Visible = True
                pbxExplanation.Text = ""
                l = "DE,DT,DG"

            Case "SNOM ONE", "VODIA"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxIp2.Visible = True
                lblIP2.Text = QT("&Domain:", True, "", "")
                pnlPbxPort.Visible = False
                pbxType.Tag = "CSTAXML"
                lnkNotes.Tag = "Vodia"
                lnkNotes.Visible = True
                l = "DE,DG"

            Case "SIP HANDSETS"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxPort.Visible = True
                pbxType.Tag = "SipHandsets"
                pbxExplanation.Text = "Enter the port to listen on."
                l = "DE"

            ' Only the port panel is shown, and the code list is a single code. The notes link is
            ' hidden for both list texts.
            Case "MICROSOFT LYNC", "SKYPE FOR BUSINESS"
                pnlPbxPort.Visible = True
                lnkNotes.Visible = False
                l = "DA"
                pbxExplanation.Text = QT("The Port number is the TCP port that this server will listen on.", False, "", "")
                l = "DA"


            ' Both texts share the listener panels. The inner If compares the upper-cased text so
            ' that only the first alternative shows the trunk-length panel and gets the extra
            ' explanation sentence.
            Case "NFON", "SNOM HANDSETS"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True

                pnlPbxIp.Visible = False
                pnlPbxPort.Visible = True
                lnkNotes.Visible = False
                If UCase(pbxType.Text) = "NFON" Then
                    pnlPbxTrunkLength.Visible = True
                    pbxExplanation.Text = QT("The 'IP address' needs to be the public IP address where this server can be reached.", False, "", "") & " " & QT("The Port number is the UDP port that this server will listen on.", False, "", "") & QT("The password is what the handsets must use to register.", False, "", "") & " " & QT("The trunk length is the number of digits to use for Trunk Selection.", False, "", "")
                Else
                    pnlPbxTrunkLength.Visible = False
                    pbxExplanation.Text = QT("The 'IP address' needs to be the public IP address where this server can be reached.", False, "", "") & " " & QT("The Port number is the UDP port that this server will listen on.", False, "", "") & QT("The password is what the handsets must use to register.", False, "", "")
                End If

                ' The Tag is set after the If, so both alternatives end with the same fixed Tag.
                pbxType.Tag = "UACSTA"

            Case "NTA"
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxIp.Visible = True
                pbxExplanation.Text = QT("", False, "", "")

            Case "PORTAONE"
                pnlPbxTrunk.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True
                pbxExplanation.Text = QT("", False, "", "")
                l = "DE"

            Case "UACSTA HANDSETS"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True

                pnlPbxIp.Visible = False
                pnlPbxPort.Visible = True
                lnkNotes.Visible = False
                pnlPbxTrunkLength.Visible = False


                pbxExplanation.Text = QT("The 'IP address' needs to be the public IP address where this server can be reached.", False, "", "") & " " & QT("The Port number is the UDP port that this server will listen on.", False, "", "") & QT("The password is what the handsets must use to register.", False, "", "")



            ' Port, user, password, address and trunk panels are all shown. pbxType.Tag and the
            ' notes Tag get fixed values, and the notes link is made visible.
            Case "CISCO CSTA"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxPort.Visible = True
                pbxExplanation.Text = QT("The XML user name and password is required (not the programming one). See notes for Cisco configuration instructions.", False, "", "")
                pbxType.Tag = "CSTAX"
                lnkNotes.Tag = "CiscoCSTA"
                lnkNotes.Visible = True

            Case "AVAYA CS1000", "AVAYA CCT"
                pnlPbxTrunk.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxIp.Visible = True
                lblIP2.Text = QT("&Domain:", True, "", "")
                pnlPbxPassword.Visible = True
                pnlPbxIp2.Visible = True
                pbxExplanation.Text = QT("", False, "", "")
                l = "DE,DA,DG,"
                pbxType.Tag = "CS1000"
                lnkNotes.Tag = "AvayaCS"
                lnkNotes.Visible = True

            Case "GENBAND A2"
                pnlPbxIp.Visible = True
                lblIP.Text = QT("&Server:", True, "", "")
                pnlPbxIp2.Visible = True
                lblIP2.Text = QT("&Domain:", True, "", "")
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True
                pbxExplanation.Text = QT("The server is the web server to connect to.", False, "", "") & " " & QT("The Domain is used to register the devices, ie device@domain.", False, "", "") & " " & QT("The username and password is used to download the users from the same domain.", False, "", "")
                lnkNotes.Visible = True


            ' pbxType.Tag is given the same value twice in this branch. The notes Tag is set last,
            ' after the link is made visible.
            Case "GENBAND NUVIA"
                pnlPbxIp.Visible = True
                lblIP.Text = QT("&Server:", True, "", "")
                pnlPbxIp2.Visible = True
                lblIP2.Text = QT("&Domain:", True, "", "")
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True
                pbxType.Tag = "NUVIA"
                pbxExplanation.Text = QT("The server is the web server to connect to.", False, "", "") & " " & QT("The Domain is used to register the devices, ie device@domain.", False, "", "") & " " & QT("The username and password is used to download the users from the same domain.", False, "", "")
                lnkNotes.Visible = True

                pbxType.Tag = "NUVIA"

                lnkNotes.Tag = "GenbandNuvia"

            Case "HTTP HANDSETS"
                pnlPbxTrunk.Visible = True
                pnlPbxPort.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True
                pbxType.Tag = "HttpHandsets"
                pbxExplanation.Text = QT("Enter the port to listen on.", False, "", "")
                l = "DE"

            Case "INNOVAPHONE"
                pnlPbxIp.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxIp2.Visible = True
                lblIP2.Text = QT("TAPI user:", False, "", "")
                pnlPbxTrunk.Visible = True
                l = "DE,DT"
                pbxExplanation.Text = QT("Enter the IP address of the telephone system.", False, "", "")

            Case "INTELBRAS IMPACTA"
                pnlPbxTrunk.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxIp.Visible = True
                pnlMUX.Visible = True
                pbxType.Tag = "CSTA2"
                l = "DE,DT,DG"
                labelMUX.Text = QT("Connect to <1>:", False, "ICTI", "")
                pbxExplanation.Text = QT("", False, "", "")

            ' Four list texts share one Tag and one notes Tag. The port and password panels are
            ' shown and the code list has four entries.
            Case "INTERTEL AXXESS", "INTERTEL CS", "MITEL 5000", "MITEL MIVOICE OFFICE 250"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxPort.Visible = True
                pnlPbxPassword.Visible = True
                pbxType.Tag = "INTERTEL"
                pbxExplanation.Text = QT("The '<1>' license is required on the telephone system. ", False, "OAI", "")
                lnkNotes.Tag = "MitelInterTel"
                l = "DE,DT,DG,DA"

            Case "IPFX"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxIp2.Visible = True
                lblIP2.Text = QT("&Name:", True, "", "")
                pbxExplanation.Text = ""

            ' The trunk-length panel is reused, with its label recaptioned as a tenant field. The
            ' notes link is shown with an empty Tag.
            Case "LG IPECS CLOUD", "ELG IPECS CLOUD"
                pnlPbxIp.Visible = True
                pnlPbxIp2.Visible = True
                pnlPbxTrunkLength.Visible = True
                pnlPbxTrunk.Visible = True
                lblIP2.Text = QT("&Directory server:", True, "", "")
                lblTrunkLength.Text = QT("&Tenant:", True, "", "")
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True
                pbxExplanation.Text = QT("The Directory server, Username and Password are for the admin portal", False, "", "")
                pbxType.Tag = "CSTAXML"
                lnkNotes.Tag = ""
                lnkNotes.Visible = True

            Case "LG LDK", "LG IPLDK", "ELG LDK", "ELG IPLDK"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                l = "DE"
                ' The notes Tag is the whole list text with spaces removed. Example: "Ab Cd" gives
                ' "AbCd".
                lnkNotes.Tag = Replace(pbxType.Text, " ", "")
                pbxExplanation.Text = QT("A '<1>' license is required on the telephone system.", False, "3rd party TAPI", "")


            Case "LG IPECS", "ELG IPECS"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                l = "DE"
                pbxExplanation.Text = QT("A '<1>' license is required on the telephone system.", False, "3rd party TAPI", "")

            Case "LG EMG80", "ELG EMG80"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                l = "DE"
                lnkNotes.Tag = "LGMG"
                pbxExplanation.Text = QT("A '<1>' license is required on the telephone system.", False, "3rd party TAPI", "")
            Case "LG UCP", "ELG UCP"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                l = "DE"
                lnkNotes.Tag = "LGUCP"
                pbxExplanation.Text = QT("A '<1>' license is required on the telephone system.", False, "3rd party TAPI", "")

            Case "M5"
                pnlPbxIp.Visible = False
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxTrunk.Visible = True
                pbxExplanation.Text = QT("", False, "", "")

            Case "METASWITCH"
                pnlPbxIp.Visible = True
                lblIP.Text = QT("&Server:", True, "", "")
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True
                lnkNotes.Visible = True

            Case "TIPTEL CLOUD"
                pnlPbxIp.Visible = True
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pbxExplanation.Text = QT("", False, "", "")
                pbxType.Tag = "CSTAXML"
                lnkNotes.Tag = ""
                lnkNotes.Visible = True


            ' The second address panel is relabelled for a resilient address. The explanation ends
            ' with a literal list of model numbers appended after QT's output.
            Case "MITEL 3300"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxIp2.Visible = True
                lblIP2.Text = QT("&Resilient IP:", True, "", "")

                pbxExplanation.Text = QT("The installer's username and password is required NOT the system user.", False, "", "") & " " & QT("If in doubt, leave entries blank.", False, "", "") & " " & QT("Extensions and trunks must have a Class Of Service that permits monitoring and call control.", False, "", "") & " " & QT("The following handsets are not supported:", False, "", "") & " 5001, 5005, 5201, 5207"

                pbxType.Tag = "MITEL2"
                lnkNotes.Tag = "Mitel3300"

                l = "DE,DT,DG,DA"

            Case "MITEL MIVOICE BUSINESS"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxIp2.Visible = True
                lblIP2.Text = QT("&Resilient IP:", True, "", "")

                pbxExplanation.Text = QT("The web administrator's username and password is required to download the directory.", False, "", "") & " " & QT("Extensions and trunks must have a Class Of Service that permits monitoring and call control.", False, "", "") & " " & QT("The following handsets are not supported:", False, "", "") & " 5001, 5005, 5201, 5207"

                pbxType.Tag = "MITEL3"
                lnkNotes.Tag = "Mitel3300"

                l = "DE,DT,DG,DA"

            Case "NEC ASPIRE"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pbxExplanation.Text = QT("A '<1>' license is required on the telephone system.", False, "3rd party TAPI", "")
                lnkNotes.Tag = "NECASPIRE"
                l = "DE,DT"

            Case "NEC SL1100"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True

                pbxExplanation.Text = QT("A '3rd party TAPI' license is required on the telephone system.", False, "", "")

                lnkNotes.Tag = "NECSL1100"
                l = "DE,DT"
            Case "NEC SV8100"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True

                pbxExplanation.Text = QT("A '3rd party TAPI' license is required on the telephone system.", False, "", "")

                lnkNotes.Tag = "NECSV8100"
                l = "DE"

            Case "NEC SV9100"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True

                pbxExplanation.Text = QT("A '3rd party TAPI' license is required on the telephone system.", False, "", "")

                lnkNotes.Tag = "NECSV9100"
                l = "DE,DT"


            Case "NEC SV8300", "NEC SV8500", "NEC SV9500"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pbxExplanation.Text = ""
                pbxType.Tag = "NECOAI"
                lnkNotes.Tag = "NECSV8300"
                l = "DE,DT"

            Case "NEC XN120"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pbxExplanation.Text = QT("A '3rd party TAPI' license is required on the telephone system.", False, "", "")
                lnkNotes.Tag = "NECXN120"
                l = "DE,DT"

            Case "NETSAPIENS"
                pnlPbxIp.Visible = True
                pnlPbxPort.Visible = True
                pnlPbxIp2.Visible = True
                lblIP2.Text = QT("&Domain:", True, "", "")
                pnlPbxTrunk.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxIp.Visible = True
                l = "DE"
                pbxExplanation.Text = QT("Please enter the public IP address and port number for this server to listen on.", False, "", "") & " " & QT("The user credentials need to be for an Office Manager user.", False, "", "")

            Case "AVAYA BCM"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pbxExplanation.Text = QT("A single spare 'LAN CTE' license is required on the telephone system.", False, "", "")
                pbxType.Tag = "Nortel"
                lnkNotes.Tag = "AvayaBCM"
                l = "DE,DT,DG,DA"

            ' The fast-devices panel is shown here. The tenant check after the switch can still
            ' hide it again.
            Case "PANASONIC KX TDA"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxFastDevices.Visible = True
                pbxExplanation.Text = QT("Only LAN connectivity is supported.", False, "", "") & " " & QT("An IP gateway card is required.", False, "", "") & " " & QT("Fastdial devices are extensions that can be used as temporary diverts for mobile clients.", False, "", "")
                lnkNotes.Tag = "PanasonicKx"
                l = "DE,DT,DG"

            ' The MUX panel is shown with its checkbox caption set through QT. Three list texts
            ' share one Tag and one notes Tag.
            Case "PANASONIC NCP", "PANASONIC KX TDE", "PANASONIC KX"
                pnlMUX.Visible = True
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxFastDevices.Visible = True
                pbxExplanation.Text = QT("Connection is made using the '<1>' protocol.", False, "CSTA", "") & " " & QT("Only LAN connectivity is supported.", False, "", "") & " " & QT("Select the 'Connect to MUX' option when connecting through the Multiplexer.", False, "", "") & " " & QT("Fastdial devices are extensions that can be used as temporary diverts for mobile clients.", False, "", "")
                labelMUX.Text = QT("Connect to MU&X:", True, "", "")
                pbxType.Tag = "Panasonic2"
                lnkNotes.Tag = "PanasonicKx"
                l = "DE,DT,DG"

            Case "PANASONIC NS"
                pnlMUX.Visible = True
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxFastDevices.Visible = True
                pbxExplanation.Text = QT("Connection is made using the '<1>' protocol.", False, "CSTA", "") & " " & QT("Select the 'Connect to MUX' option when connecting through the Multiplexer.", False, "", "") & " " & QT("Fastdial devices are extensions that can be used as temporary diverts for mobile clients.", False, "", "")
                labelMUX.Text = QT("Connect to MU&X:", True, "", "")
                pbxType.Tag = "Panasonic2"
                lnkNotes.Tag = "PanasonicNs"
                l = "DE,DP,DT,DG"

            Case "SAMSUNG DIRECT"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pbxExplanation.Text = ""
                pbxType.Tag = "Samsung2"
                lnkNotes.Tag = "Samsung"
                l = "DE,DT,DG"

            Case "QUANTUM"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxTrunk.Visible = True
                pbxExplanation.Text = ""
                l = "DE,DT,DG"

            Case "SHORETEL", "SHORETEL SHOREGEAR"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pbxExplanation.Text = ""
                lnkNotes.Tag = "ShoreTel"
                l = "DE,DT,DG"

            Case "SAMSUNG OFFICESERV"
                ' A nested Select on the partner id from branding decides the MUX layout for this
                ' type. The listed partners see the MUX checkbox; everyone else has it hidden.
                Select Case UCase(GetBrandingText("PartnerId", ""))
                    Case "SAMSUNG", "4COM", "TOLLRING"
                        pnlMUX.Visible = True
                        ' The checkbox is only forced when pbxMUX.Tag has zero length. A non-empty
                        ' Tag leaves the current checked state alone, whichever branch runs.
                        If Len(pbxMUX.Tag) = 0 Then pbxMUX.Checked = False
                        pbxExplanation.Text = QT("Only extensions with names will be downloaded.", False, "", "") & " " & QT("Select the 'Connect to Link' option ONLY if you're connecting through an OfficeServ Link gateway.", False, "", "")
                        ' The user and password panels follow the global gBeta flag in this branch
                        ' only.
                        pnlPbxUser.Visible = gBeta
                        pnlPbxPassword.Visible = gBeta

                    Case Else
                        pnlMUX.Visible = False
                        ' With the panel hidden, a zero-length Tag forces the box to checked, the
                        ' opposite of the branch above.
                        If Len(pbxMUX.Tag) = 0 Then pbxMUX.Checked = True
                        pbxExplanation.Text = QT("Only extensions with names will be downloaded.", False, "", "") & " " & QT("Enter the IP address of the '<1>'.", False, "OfficeServ Link server", "")
                End Select

                ' Panels, caption, notes Tag and code list below apply to both partner branches.
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                labelMUX.Text = QT("Connect to Lin&k:", True, "", "")
                lnkNotes.Tag = "SamsungOfficeServ"
                l = "DE,DT,DG"

            Case "SAMSUNG SCM EXPRESS", "SAMSUNG SCM"
                ' The MUX box is unchecked here without any Tag check, while pnlMUX stays hidden
                ' from the reset at the top.
                pbxMUX.Checked = False
                ' The licence name inside the explanation is read from branding and passed to QT
                ' as its third argument.
                pbxExplanation.Text = QT("A '<1>' license is required to connect to this telephone system.", False, GetBrandingText("LICENSE-PXP", "Advanced PBX"), "")
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxPort.Visible = True
                pnlPbxFastDevices.Visible = False
                pbxType.Tag = "SamsungSCME"
                lnkNotes.Tag = "SamsungSCMExpress"
                l = "DE,DA,DT,DG"

            Case "MDS CLOUD"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxPort.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True
                pbxExplanation.Text = QT("", False, "", "")
                pbxType.Tag = "Siemens"
                lnkNotes.Tag = "MDS"
                l = "DE,DT,DG,DA"

            ' The first/last trunk range panel is shown, using the default trunk captions restored
            ' at the top of the method.
            Case "SIEMENS 3000", "UNIFY 3000"
                pnlPbxTrunks.Visible = True
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True

                pbxExplanation.Text = QT("Trunks cannot be automatically downloaded. Enter the first and last trunk numbers to create them and the numbers in between.", False, "", "")

                pbxType.Tag = "Siemens"
                lnkNotes.Tag = "Siemens3000"
                l = "DE,DT,DG,DA"

            Case "SIEMENS OPENSCAPE BUSINESS", "UNIFY OPENSCAPE BUSINESS"
                pnlPbxTrunks.Visible = True
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxIp2.Visible = True
                lblIP2.Text = QT("<1> server:", False, "CSTA", "")
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True

                pbxExplanation.Text = QT("Trunks cannot be automatically downloaded. Enter the first and last trunk numbers to create them and the numbers in between.", False, "", "")
                ' The explanation box is sized to its panel minus 10 pixels and anchored right so
                ' it stretches when the panel widens. For example, a 400-pixel panel gives a
                ' 390-pixel box. The top of the method restores 272 and a top-left anchor on the
                ' next selection.
                pbxExplanation.Width = (pnlPbxExplanation.Width - 10)
                pbxExplanation.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right

                pbxType.Tag = "Siemens"
                lnkNotes.Tag = "SiemensBusiness"
                l = "DE,DT,DG,DA"
            Case "SIEMENS OPENSCAPE OFFICE", "UNIFY OPENSCAPE OFFICE"
                pnlPbxTrunks.Visible = True
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True

                pbxExplanation.Text = QT("Trunks cannot be automatically downloaded. Enter the first and last trunk numbers to create them and the numbers in between.", False, "", "")

                pbxType.Tag = "Siemens"
                lnkNotes.Tag = "SiemensHoome"
                l = "DE,DT,DG,DA"

            Case "SIEMENS 4000", "UNIFY 4000"
                pnlPbxTrunks.Visible = False
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxPort.Visible = True

                pbxExplanation.Text = QT("A CA4000 server is required to integrate to the Unify 4000. Enter the IP details for the CA4000 server above.", False, "", "")

                pbxType.Tag = "Siemens"
                lnkNotes.Tag = "Siemens4000"
                l = "DE,DT,DG,DA"

            Case "SIEMENS 5000", "UNIFY 5000"
                pnlPbxTrunks.Visible = False
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxPort.Visible = True
                pbxExplanation.Text = ""
                pbxType.Tag = "Siemens"
                l = "DE,DT,DG,DA"
                lnkNotes.Tag = "Siemens5000"

            Case "SIEMENS 8000", "UNIFY 8000"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxPort.Visible = True
                pbxExplanation.Text = ""

                pbxType.Tag = "CstaXml"
                lnkNotes.Tag = "Siemens8000"
                lnkNotes.Visible = True
                l = "DE,DT,DG,DA"

            Case "SIEMENS REALITIS", "UNIFY REALITIS"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxPort.Visible = True
                pbxExplanation.Text = ""
                lnkNotes.Tag = "SiemensRealitis"
                l = "DE,DT,DA"
                pbxType.Tag = "CSTA2"

            Case "SPLICECOM MAXIMISER OS"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxIp2.Visible = True
                ' Three existing labels are recaptioned, and the trunk-length panel is reused for
                ' a second gatekeeper.
                lblIP.Text = QT("&Gatekeeper:", True, "", "")
                lblTrunkLength.Text = QT("&Alt gatekeeper:", True, "", "")
                lblIP2.Text = QT("P&artner code:", True, "", "")
                pnlPbxTrunkLength.Visible = True
                l = "DE,DP,DG"
                pbxExplanation.Text = QT("The telephone system must be available on the LAN or directly via VPN to work.", False, "", "") & " " & QT("The Partner Code needs to be the same for all monitored handsets.", False, "", "")

            ' This case and the next one map to the same Tag and code list and hide the notes
            ' link. They differ only in explanation text.
            Case "TAPI", "TAPI (GENERIC)"
                pnlPbxTrunk.Visible = True
                pbxExplanation.Text = QT("Only use the generic TAPI connection if your telephone system is not listed and you have installed the drivers for it.", False, "", "")
                pbxType.Tag = "Tapi"
                lnkNotes.Visible = False
                l = "DE,DT,DG,DA"

            Case "NEC TAPI DRIVER"
                pnlPbxTrunk.Visible = True
                pbxExplanation.Text = QT("This option requires the <1> TAPI driver to be installed and working.", False, "NEC", "")
                pbxType.Tag = "Tapi"
                lnkNotes.Visible = False
                l = "DE,DT,DG,DA"

            Case "ELMEG HYBIRD", "GIGASET HYBIRD"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True
                pbxExplanation.Text = ""
                lnkNotes.Visible = True
                l = "DE"
                pbxType.Tag = "Elmeg"

            Case "TADIRAN AEONIX", "TADIRAN CORAL"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True
                pbxExplanation.Text = QT("The username and password are the same as those that are used for programming the telephone system.", False, "", "")
                l = "DE,DG"

            Case "TELEPO"
                pnlPbxIp.Visible = True
                pnlPbxPort.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxIp2.Visible = True
                lblIP2.Text = QT("&API token:", True, "", "")
                pbxExplanation.Text = QT("Enter the port to listen on.", False, "", "")
                l = "DE"

            ' Password, address, port and fast-devices panels are shown, and the password box
            ' takes a community name.
            Case "TOSHIBA STRATA CIX"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxUser.Visible = False
                pnlPbxPassword.Visible = True
                pnlPbxPort.Visible = True
                pnlPbxFastDevices.Visible = True
                pbxExplanation.Text = QT("Enter the 'community name' in the password box. Turn on SNMP on the telephone system to enable directory download. Please note: there are some call scenarios that are not completely modelled. These include 'Pooled Line Keys (GCOs)'. Check the documentation for more details.", False, "", "") & " " & QT("Fastdial devices are extensions that can be used as temporary diverts for mobile clients.", False, "", "")
                l = "DE,DG"

            Case "TOSHIBA CTX"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxFastDevices.Visible = True
                pnlPbxPort.Visible = True
                pbxExplanation.Text = QT("Enter the 'community name' in the password box. Turn on SNMP on the telephone system to enable directory download. Please note: there are some call scenarios that are not completely modelled. These include 'Pooled Line Keys (GCOs)'. Check the documentation for more details.", False, "", "") & " " & QT("Fastdial devices are extensions that can be used as temporary diverts for mobile clients.", False, "", "")
                l = "DE,DG"

            Case "TOSHIBA IPEDGE"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxFastDevices.Visible = True
                pnlPbxPort.Visible = True
                pbxExplanation.Text = QT("Enter the 'community name' in the password box. Turn on SNMP on the telephone system to enable directory download. Please note: there are some call scenarios that are not completely modelled. These include 'Pooled Line Keys (GCOs)'. Check the documentation for more details.", False, "", "") & " " & QT("Fastdial devices are extensions that can be used as temporary diverts for mobile clients.", False, "", "")
                l = "DE,DG"

            Case "MITEL 3000", "VERSATILITY"
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pbxExplanation.Text = QT("Only digital and IP handsets are supported.", False, "", "")
                pbxType.Tag = "Versatility"
                lnkNotes.Tag = "Mitel3000"

            ' Only the notes link and the explanation text change here. The explanation is a
            ' literal string, not passed through QT.
            Case "--BETA--"
                lnkNotes.Visible = False
                pbxExplanation.Text = "These integration to these PBXs are not of 'release' standard. Please use with caution."

            ' No explanation text is set, so the box stays empty from the reset. The Tag stays the
            ' first word of the list text.
            Case "UNIVERSE"
                pnlPbxIp.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxPassword.Visible = True


            Case "VOICENET"
                lblIP.Text = QT("&Domain:", True, "", "")
                lblIP2.Text = QT("&IP Address:", True, "", "")
                pnlPbxTrunk.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxIp2.Visible = True
                pnlPbxPassword.Visible = True
                lblPassword.Text = QT("&Token:", True, "", "")
                pnlPbxPort.Visible = True
                pbxExplanation.Text = ""
                pbxType.Tag = "Voicenet"
                lnkNotes.Tag = "Voicenet"
                pbxExplanation.Text = "Enter the API domain to connect to. Enter the public IP address and port number that THIS server can be reached on."

            ' User, password, address and trunk panels are shown, pbxType.Tag gets a fixed value,
            ' and the code list is a single code.
            Case "ZULTYS MX"
                pnlPbxTrunk.Visible = True
                pnlPbxPassword.Visible = True
                pnlPbxUser.Visible = True
                pnlPbxIp.Visible = True
                pnlPbxPort.Visible = False
                pbxExplanation.Text = QT("A CSTA username and password is required.", False, "", "") & " " & QT("The username and password are case sensitive.", False, "", "")
                pbxType.Tag = "CSTAXML"
                lnkNotes.Visible = True
                l = "DE"

            ' The relay case reuses the range panel for extensions instead of trunks and hides the
            ' trunk panel. It sets a fixed Tag and a three-code list.
            Case "RELAY CONNECTION", UCase(QT("Relay Connection", False, "", ""))
                pnlPbxTrunks.Visible = True
                ' These captions are assigned directly, not through QT. A WinForms Label with the
                ' default UseMnemonic treats the "&" as an access-key marker.
                LabelFirst.Text = "&First extension:"
                LabelLast.Text = "&Last extension:"
                pnlPbxAuto.Visible = True
                pnlPbxTrunk.Visible = False
                pnlPbxIp.Visible = True
                pnlPbxPort.Visible = True
                pbxExplanation.Text = QT("Enter the IP address of the master server.", False, "", "") & " " & QT("Enter the first and last extensions to download a range of devices.", False, "", "")
                l = "DE,DG,DA"
                pbxType.Tag = "UCTAPI"
                lnkNotes.Visible = False


            ' Unmatched texts keep the reset layout with the picture and auto-create panels, the
            ' first-word Tags and the default code list. The notes link is hidden.
            Case Else
                lnkNotes.Visible = False

        End Select


        ' A tenant id of two or more characters hides the fast-devices panel even for cases that
        ' showed it. A length of 0 or 1 leaves the case's choice as it is.
        If Len(gTenantId) > 1 Then
            pnlPbxFastDevices.Visible = False
        End If
        ' When the ConfigSections branding value equals this exact string, the notes link is
        ' hidden whatever the case decided.
        If GetBrandingText("ConfigSections", "") = "TAPI" Then
            lnkNotes.Visible = False
        End If


        ' The code list chosen by the case, or the default "DE", is stored on lConfig.Tag.
        ' Demonstration, for example, stores whatever branding returned for "DeviceClasses".
        lConfig.Tag = l
        ' When the branding integer counts as true, the trunk box is cleared and its panel hidden,
        ' overriding every case that showed it.
        If IsTrue(GetBrandingInteger("HideTrunkAccess", 0)) Then
            pbxTrunk.Text = ""
            pnlPbxTrunk.Visible = False
        End If
        ' When the branding integer counts as true, auto-create is forced on and its panel hidden,
        ' so the user cannot untick it.
        If IsTrue(GetBrandingInteger("HidePbxAuto", 0)) Then
            pbxAutoCreate.Checked = True
            pnlPbxAuto.Visible = False
        End If
        ' The buttons are enabled at the end of every run, including runs where an error was
        ' reported and skipped.
        pbxButtons.Enabled = True


    End Sub
End Class
