''' <summary>
''' Shows the program title and version, both read from the assembly's information when the dialog
''' loads, and closes itself when OK is pressed.
''' </summary>
Public Class FormVer
    ''---------------------------------------------------------------------------
    ''   読み込み処理
    ''---------------------------------------------------------------------------
    Private Sub FormVer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblTitle.Text = My.Application.Info.Title
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
    End Sub
    ''---------------------------------------------------------------------------
    ''  OK
    ''---------------------------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
