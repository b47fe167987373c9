''' <summary>
''' Shows an About dialog whose caption and two labels come from the public name fields, which the
''' caller must set before the form loads; OK closes it.
''' </summary>
Public Class frmAbout

    Public strCompanyName As String
    Public strSoftwareName As String

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "About " & strSoftwareName
        lblSoftwareName.Text = strSoftwareName
        lblCompanyName.Text = strCompanyName
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
