Public Class frmGamma

    Private Sub trbGamma_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, trbGamma.Scroll

        'スライダーの値の1/10がガンマ値（0.1～5.0）
        Me.lblGamma.Text = Format(Me.trbGamma.Value / 10, "0.0")
        With frmMain
            ' Runs on open and on each scroll, so the main display previews the curve of the
            ' slider's value.
            .AxZenlanoEnhance1.InitCurveGamma(Me.trbGamma.Value / 10)
            .AxZenlanoEnhance1.Execute(.AxZenlanoImage1.GetOcx, .AxZenlanoImage2.GetOcx)
            .AxZenlanoDisplayEx1.DrawImage(.AxZenlanoImage2.GetOcx)
        End With

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()

    End Sub
End Class
