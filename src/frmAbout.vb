''' <summary>
''' The Help > About dialog: shows the software name and the company name it is given. OK closes it.
''' </summary>
Public Class frmAbout
    Public strCompanyName As String
    Public strSoftwareName As String

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblSoftwareName.Text = strSoftwareName
        lblCompanyName.Text = strCompanyName
    End Sub
End Class
