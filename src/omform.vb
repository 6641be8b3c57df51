''' <summary>
''' Help, About: the program's name and line as the main window shows them, its version and its
''' author, in the language of the setup.
''' </summary>
Public Class omform

    Private Sub omform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Mid(MY_Language, 1, 2) = "Da" Then
            Me.Text = "Om programmet"
            Label2.Text = "KlassikerLog"
            Label7.Text = "En elektronisk kørebog designet til klassiske køretøjer ."
            Label3.Text = "Skrevet af Ole Jensen 2006" + Chr(13) + "E-mail : ole.jensen@carlog.example   "
            command1.Text = "&Luk"
        Else
            Me.Text = "About ClassicCarLog"
            Label2.Text = "ClassicVehicleLog"
            Label7.Text = "An electronic logbook written by an enthusiast for enthusiasts"
            Label3.Text = "Written by Ole Jensen 2006" + Chr(13) + "E-mail : ole.jensen@carlog.example   "
            command1.Text = "&Close"
        End If
        Label1.Text = "Version " & My.Application.Info.Version.ToString()
    End Sub

    Private Sub command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles command1.Click
        Me.Close()
    End Sub

End Class
