' Shows a dialog with brightness and contrast track bars and previews the result on the main form.
' On load and on each scroll, the current values go into labels, a curve is built from both
' values, Execute is given both image controls, and the second image is drawn.
Imports System.Windows.Forms.AxHost

Public Class frmBC

    Private Sub frmBC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Integer track bar values become label text through implicit conversion.
        Me.lblBrightness.Text = Me.trbBrightness.Value
        Me.lblContrast.Text = Me.trbContrast.Value

        ' frmMain is the default form instance, so this drives the main form's controls.
        With frmMain
            .AxZenlanoEnhance1.InitCurveBC(Me.trbBrightness.Value, Me.trbContrast.Value)
            .AxZenlanoEnhance1.Execute(.AxZenlanoImage1.GetOcx, .AxZenlanoImage2.GetOcx)
            .AxZenlanoDisplayEx1.DrawImage(.AxZenlanoImage2.GetOcx)
        End With

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Closing only hides the dialog's work; nothing here restores the previewed image.
        Me.Close()

    End Sub

    Private Sub trbBrightness_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trbBrightness.Scroll

        Me.lblBrightness.Text = Me.trbBrightness.Value
        With frmMain
            ' Both values are always passed together, so moving one bar keeps the other bar's
            ' setting.
            .AxZenlanoEnhance1.InitCurveBC(Me.trbBrightness.Value, Me.trbContrast.Value)
            .AxZenlanoEnhance1.Execute(.AxZenlanoImage1.GetOcx, .AxZenlanoImage2.GetOcx)
            .AxZenlanoDisplayEx1.DrawImage(.AxZenlanoImage2.GetOcx)
        End With

    End Sub

    Private Sub trbContrast_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trbContrast.Scroll

        Me.lblContrast.Text = Me.trbContrast.Value
        With frmMain
            .AxZenlanoEnhance1.InitCurveBC(Me.trbBrightness.Value, Me.trbContrast.Value)
            .AxZenlanoEnhance1.Execute(.AxZenlanoImage1.GetOcx, .AxZenlanoImage2.GetOcx)
            .AxZenlanoDisplayEx1.DrawImage(.AxZenlanoImage2.GetOcx)
        End With

    End Sub
End Class
