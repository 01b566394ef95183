''' <summary>
''' Lets the user choose a video configuration file path. Browse fills the text box from a file
''' dialog opened at the current directory. OK copies the text into strVideoConfFilePath and closes
''' the dialog with an OK result.
''' </summary>
Public Class frmSelectVideoConfFile

    Public strVideoConfFilePath As String 'VideoConfファイルのパス

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        '起動時のディレクトリから選択する
        Me.OpenFileDialog1.InitialDirectory = System.IO.Directory.GetCurrentDirectory()
        If Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.txtVideoConfFile.Text = Me.OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.strVideoConfFilePath = Me.txtVideoConfFile.Text
        ' Setting DialogResult on the modal form closes it and returns OK to the code that showed
        ' it.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
