''' <summary>
''' The About box that Help > About opens with ShowDialog: the AppAbout picture and Form1's title,
''' version, copyright and description. OK closes it.
''' </summary>
Public Class Startup1

    Private Sub Startup1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "About " & Form1.AppTitle
        Label1.Text = Form1.AppTitle
        Label2.Text = "Version " & Form1.AppVersion
        Label3.Text = Form1.AppCopyright
        Label4.Text = Form1.AppDescription
    End Sub

End Class
