' Stand-in for the maker's UI library UCClientUI: the UCClientUi module, Translation and Help.
Public Class Translation
    Private ReadOnly mDic As New Dictionary(Of String, String)

    Public Sub New()
    End Sub

    ' Reads <sLanguage>.dct from the program folder: UTF-8, one "source<TAB>translation" a line.
    Public Sub New(sProduct As String, sLanguage As String)
        Dim sFile As String = Dictionaries().FirstOrDefault(Function(f) String.Equals(IO.Path.GetFileNameWithoutExtension(f), sLanguage, StringComparison.OrdinalIgnoreCase))
        If sFile Is Nothing Then Exit Sub
        For Each sLine As String In IO.File.ReadAllLines(sFile, Text.Encoding.UTF8)
            Dim i As Integer = sLine.IndexOf(vbTab)
            If i > 0 Then mDic(sLine.Substring(0, i).Replace("&", "")) = sLine.Substring(i + 1)
        Next
    End Sub

    Private Shared Function Dictionaries() As String()
        Return IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.dct")
    End Function

    ' The dictionary whose name starts with the user interface culture's language, as "ENGLISHUS" for English.
    Public Function GetDefaultLanguage() As String
        Dim sName As String = Globalization.CultureInfo.CurrentUICulture.EnglishName.Split(" "c)(0)
        Dim sFile As String = Dictionaries().FirstOrDefault(Function(f) IO.Path.GetFileName(f).StartsWith(sName, StringComparison.OrdinalIgnoreCase))
        Return If(sFile Is Nothing, "", UCase(IO.Path.GetFileNameWithoutExtension(sFile)))
    End Function

    Public Function Translate(sText As String, Optional bAccelerator As Boolean = False, Optional sP1 As String = "", Optional sP2 As String = "") As String
        Dim s As String = Nothing
        If sText Is Nothing Then Return ""
        If Not mDic.TryGetValue(sText.Replace("&", ""), s) Then s = sText
        If Not bAccelerator Then s = s.Replace("&", "")
        s = s.Replace("<1>", sP1).Replace("<2>", sP2)
        ' "<1 entry>" counts: "1 entry", "3 entries".
        Return Text.RegularExpressions.Regex.Replace(s, "<([12]) (\w+)>", Function(m) Plural(If(m.Groups(1).Value = "1", sP1, sP2), m.Groups(2).Value))
    End Function

    Private Shared Function Plural(sCount As String, sWord As String) As String
        If Val(sCount) = 1 Then Return sCount & " " & sWord
        Return sCount & " " & If(sWord.EndsWith("y"), sWord.Substring(0, sWord.Length - 1) & "ies", sWord & "s")
    End Function
End Class

Public Module Help
    ' The branding text HelpUrl with the topic put in place of <1>.
    Public Function GetHelpUrl(iTopic As Integer) As String
        Return Replace(GetBrandingText("HelpUrl", ""), "<1>", CStr(iTopic))
    End Function
End Module

Public Module UCClientUi
    Public gTranslate As New Translation
    Private mSession As Session

    Public ReadOnly Property Session As Session
        Get
            If mSession Is Nothing Then mSession = New Session
            Return mSession
        End Get
    End Property

    Public Function AutoLogin(sServer As String, sProduct As String, sUser As String, sPassword As String, sRole As String) As dbResult
        Return Session.AutoConnectService(sServer, sProduct, sUser, sPassword)
    End Function

    ' Upper/lower case and case-blind comparisons misbehave under Turkish rules, so such a culture gives way to the invariant one.
    Public Sub CheckNotTurkish()
        If Globalization.CultureInfo.CurrentCulture.TwoLetterISOLanguageName = "tr" Then Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
    End Sub

    Public Function FileVersionInfo(sFile As String) As FileVersionInfo
        Return System.Diagnostics.FileVersionInfo.GetVersionInfo(sFile)
    End Function

    Public Sub InitializeLocal(sProduct As String, xConfig As dbPacket)
        gTranslate = New Translation(sProduct, CStr(xConfig.Value("Language", "")))
    End Sub

    Public Function Translate(sText As String, Optional bAccelerator As Boolean = False, Optional sP1 As String = "", Optional sP2 As String = "") As String
        Return gTranslate.Translate(sText, bAccelerator, sP1, sP2)
    End Function

    ' Translates a form, panel or tool strip with what it holds: control texts, tool-strip items and grid column headers.
    Public Sub Translate(oControl As Control)
        If oControl Is Nothing Then Exit Sub
        If TypeOf oControl Is ToolStrip Then
            TranslateItems(CType(oControl, ToolStrip).Items)
        ElseIf TypeOf oControl Is DataGridView Then
            For Each c As DataGridViewColumn In CType(oControl, DataGridView).Columns
                c.HeaderText = Translate(c.HeaderText, True)
            Next
        ElseIf Not (TypeOf oControl Is TextBoxBase OrElse TypeOf oControl Is ListControl OrElse TypeOf oControl Is UpDownBase) Then
            Dim s As String = Translate(oControl.Text, True)
            If s <> oControl.Text Then oControl.Text = s
        End If
        For Each c As Control In oControl.Controls
            Translate(c)
        Next
    End Sub

    Private Sub TranslateItems(xItems As ToolStripItemCollection)
        For Each t As ToolStripItem In xItems
            If Not TypeOf t Is ToolStripControlHost AndAlso Translate(t.Text, True) <> t.Text Then t.Text = Translate(t.Text, True)
            If TypeOf t Is ToolStripDropDownItem Then TranslateItems(CType(t, ToolStripDropDownItem).DropDownItems)
        Next
    End Sub

    ' A modal picker of the session's rows of sType (Name shown); the chosen rows come back in the result, Cancel gives a failure.
    Public Function SelectEntity(sType As String, sPrompt As String, Optional xFilter As dbFilter = Nothing) As dbResult
        Dim xResult As dbResult = Session.dbGet(sType, If(xFilter, New dbFilter("All")))
        Using f As New Form With {.Text = Translate(sPrompt), .StartPosition = FormStartPosition.CenterScreen, .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False}
            Dim lst As New ListBox With {.Dock = DockStyle.Fill, .SelectionMode = SelectionMode.MultiExtended, .FormattingEnabled = True}
            AddHandler lst.Format, Sub(s, e) e.Value = CType(e.ListItem, dbPacket).Value("Name", "")
            AddHandler lst.DoubleClick, Sub(s, e) If lst.SelectedItems.Count > 0 Then f.DialogResult = DialogResult.OK
            Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True}
            Dim btnCancel As New Button With {.Text = Translate("Cancel"), .DialogResult = DialogResult.Cancel}
            Dim btnOk As New Button With {.Text = Translate("OK"), .DialogResult = DialogResult.OK}
            pnl.Controls.AddRange({btnCancel, btnOk})
            f.Controls.AddRange({lst, pnl})
            f.AcceptButton = btnOk : f.CancelButton = btnCancel
            If xResult.Success Then
                For Each x As dbPacket In xResult.Entities
                    lst.Items.Add(x)
                Next
            End If
            If f.ShowDialog() <> DialogResult.OK OrElse lst.SelectedItems.Count = 0 Then Return New dbResult("FAILURE", "CANCEL", Translate("Cancelled"))
            Dim xRows As New dbPacket("Result")
            For Each x As dbPacket In lst.SelectedItems
                xRows.SubPacket("Entities", True).Append(x)
            Next
            Return New dbResult("SUCCESS", xRows)
        End Using
    End Function
End Module
