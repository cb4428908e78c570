''' <summary>
''' Copies the two name fields into the labels on load, so callers must set them first.
''' </summary>
Public Class frmAbout

    Public strCompanyName As String
    Public strSoftwareName As String

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblSoftwareName.Text = strSoftwareName
        lblCompanyName.Text = strCompanyName
    End Sub

End Class
