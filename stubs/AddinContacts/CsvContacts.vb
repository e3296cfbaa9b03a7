' Stand-in for an outside address-book connector: a plug-in that editAB finds as addin*.dll beside the program
' (here a CSV file of contacts), with only what the program calls: its name, its option controls and their values.
Public Class CsvContacts
    Implements Interfaces.IDeviceContacts

    ' "Name": the name the Type list shows; "ConfigurationControls": the option controls (Id, Name); a control's Id: that control.
    Public Function GetProperty(sName As String) As Object Implements Interfaces.IDeviceContacts.GetProperty
        Select Case UCase(sName)
            Case "NAME"
                Return "CSV file"
            Case "CONFIGURATIONCONTROLS"
                Dim x As New dbPacket("Controls")
                x.Append(New dbPacket("Control", "Id=File,Name=Contacts file"))
                Return x
            Case "FILE"
                Return New ctlFile
        End Select
        Return Nothing
    End Function
End Class

' The option "File": the path of the CSV file, kept as Configuration\File.
Public Class ctlFile
    Inherits UserControl
    Private txtFile As New TextBox With {.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right}

    Public Sub New()
        Height = 24
        txtFile.SetBounds(0, 2, Width, 20)
        Controls.Add(txtFile)
    End Sub

    Public Function GetValues() As dbPacket
        Dim x As New dbPacket("Values")
        x.Value("File") = txtFile.Text
        Return x
    End Function

    Public Sub SetValues(xConfig As dbPacket)
        txtFile.Text = xConfig("File")
    End Sub
End Class
