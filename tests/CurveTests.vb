Imports System.IO

''' <summary>
''' Drives frmMain's curve buttons on tiny 8-bit gray images loaded by StartWith, answering each
''' dialog through Dialogs.Run. Image1 gives the pixels kept in AxZenlanoImage1, and Shown gives the
''' first row the display draws. Preview checks read Shown while a dialog is still open, and apply
''' checks read Image1 once it has closed. A txtTime ending in "ms" shows that a timed run happened.
''' </summary>
Public Class CurveTests
    Inherits MainFormTest

    <Test>
    Public Sub GammaPreviewsOnTheSliderThenApplies()
        StartWith(3, 0, 64, 255)
        Dim preview As Byte() = Nothing

        Dialogs.Run(Sub() frm.btnGamma.PerformClick(),
                    Sub(dialog)
                        Dim gamma = DirectCast(dialog, frmGamma)
                        ' A slider value of 20 is gamma 2.0, since the dialog divides by 10. The
                        ' expected 128 for 64 matches 255·(64/255)^(1/2) ≈ 127.7.
                        Dialogs.Slide(gamma.trbGamma, 20)
                        ' Read while the dialog is still open, so it checks the redraw that the
                        ' Scroll handler makes.
                        preview = Shown(3)
                        gamma.btnOK.PerformClick()
                    End Sub)
        Assert.That(preview, Iz.EqualTo({0, 128, 255}))
        ' After OK the kept image holds the same levels as the preview did.
        Assert.That(Image1, Iz.EqualTo({0, 128, 255}))
        Assert.That(frm.txtTime.Text, Does.EndWith("ms"))
    End Sub

    <Test>
    Public Sub BrightnessAndContrastPreviewBothSlidersThenApply()
        StartWith(3, 0, 100, 200)
        Dim previews As New List(Of Byte())

        Dialogs.Run(Sub() frm.btnBC.PerformClick(),
                    Sub(dialog)
                        Dim bc = DirectCast(dialog, frmBC)
                        Dialogs.Slide(bc.trbBrightness, 20)
                        previews.Add(Shown(3))
                        Dialogs.Slide(bc.trbContrast, 64)
                        previews.Add(Shown(3))
                        bc.btnOK.PerformClick()
                    End Sub)
        ' The first preview is each level plus 20. The second also applies contrast 64, which
        ' spreads the levels so that 0 and 200 end at 0 and 255.
        Assert.That(previews, Iz.EqualTo({New Byte() {20, 120, 220}, New Byte() {0, 92, 255}}))
        Assert.That(Image1, Iz.EqualTo({0, 92, 255}))
        Assert.That(frm.txtTime.Text, Does.EndWith("ms"))
    End Sub

    <Test>
    Public Sub TheValueSampleIsAV()
        StartWith(5, 0, 64, 128, 192, 255)
        frm.btnVal.PerformClick()
        ' The curve falls from 255 at level 0 to 0 at level 128, then rises again to 255 at level
        ' 255.
        Assert.That(Image1, Iz.EqualTo({255, 128, 0, 129, 255}))
        ' The display shows the same result as the kept image.
        Assert.That(Shown(5), Iz.EqualTo({255, 128, 0, 129, 255}))
    End Sub

    <Test>
    Public Sub AnEditedCurveAppliesOnlyWhenTheEditorEnds()
        StartWith(3, 0, 100, 255)
        Dim listed As String = Nothing

        Dialogs.Run(Sub() frm.btnEditCurve.PerformClick(),
                    Sub(editor)
                        ' The editor lists its points one "input output" pair per line. An
                        ' untouched curve is the identity from "0 0" to "255 255".
                        Dim points = Dialogs.Find(Of TextBox)(editor).First()
                        listed = points.Text
                        ' Two points from 0→255 to 255→0 invert the image. Level 100 becomes 155.
                        points.Text = "0 255" & vbLf & "255 0"
                        ' Only the 終了 button applies the edited curve.
                        Dialogs.Click("終了")(editor)
                    End Sub)
        Assert.That(listed, Iz.EqualTo("0 0" & Environment.NewLine & "255 255"))
        Assert.That(Image1, Iz.EqualTo({255, 155, 0}))
        Assert.That(frm.txtTime.Text, Does.EndWith("ms"))

        Dialogs.Run(Sub() frm.btnEditCurve.PerformClick(),
                    Sub(editor)
                        Dialogs.Find(Of TextBox)(editor).First().Text = "0 0" & vbLf & "255 0"
                        ' Cancelling discards the edit, so the all-zero curve typed above is never
                        ' applied.
                        Dialogs.Click("キャンセル")(editor)
                    End Sub)
        Assert.That(Image1, Iz.EqualTo({255, 155, 0}))
    End Sub

    <Test>
    Public Sub CurvesSaveAndLoad()
        StartWith(3, 0, 128, 255)
        frm.btnVal.PerformClick()
        Dim saved = Path.Combine(folder, "v.cuv")
        Dialogs.Run(Sub() frm.btnSaveCurve.PerformClick(), Dialogs.ChooseFile(saved))
        Dim levels = File.ReadAllLines(saved)
        Assert.That({levels.Length, CInt(levels(0)), CInt(levels(128)), CInt(levels(255))}, Iz.EqualTo({256, 255, 0, 255}))

        Dim inverse = Path.Combine(folder, "inverse.cuv")
        ' Each line holds 255 minus its index, so the file inverts the levels.
        File.WriteAllLines(inverse, Enumerable.Range(0, 256).Select(Function(level) (255 - level).ToString()))
        Load(Bmp("image.bmp", 3, 1, 8, Function(x, y, c) CByte(x * 100)))
        Dialogs.Run(Sub() frm.btnLoadCurve.PerformClick(), Dialogs.ChooseFile(inverse))
        ' The inverse curve maps the reloaded levels 0, 100 and 200 to 255, 155 and 55.
        Assert.That(Shown(3), Iz.EqualTo({255, 155, 55}))
        Assert.That(Image1, Iz.EqualTo({0, 100, 200}), "a loaded curve is shown, not kept")
    End Sub

    <Test>
    Public Sub EqualizationSpreadsTheLevels()
        StartWith(4, 100, 100, 101, 101)
        frm.btnEqualization.PerformClick()
        ' Two levels with two pixels each are pushed to the ends of the range.
        Assert.That(Image1, Iz.EqualTo({0, 0, 255, 255}))
        Assert.That(frm.txtTime.Text, Does.EndWith("ms"))
    End Sub

    <Test>
    Public Sub NormalizationStretchesTheLevelsAboveTheTypedCount()
        StartWith(5, 50, 50, 60, 60, 200)
        ' Input that is not a number leaves the image unchanged, and txtTime stays "0" because no
        ' timed run took place.
        Dialogs.Run(Sub() frm.btnNormalization.PerformClick(), Dialogs.Type("not a number"))
        Assert.That(Image1, Iz.EqualTo({50, 50, 60, 60, 200}))
        Assert.That(frm.txtTime.Text, Iz.EqualTo("0"))

        Dialogs.Run(Sub() frm.btnNormalization.PerformClick(), Dialogs.Type("2"))
        ' The counts are 2 at level 50, 2 at 60 and 1 at 200. No count is above 2, so the run is
        ' timed but changes nothing.
        Assert.That(Image1, Iz.EqualTo({50, 50, 60, 60, 200}), "no level is above the count")
        Assert.That(frm.txtTime.Text, Does.EndWith("ms"))

        Dialogs.Run(Sub() frm.btnNormalization.PerformClick(), Dialogs.Type("1"))
        ' Levels 50 and 60 occur more than once, so they are stretched to 0 and 255. Level 200
        ' lies above that range and also ends at 255.
        Assert.That(Image1, Iz.EqualTo({0, 0, 255, 255, 255}))
    End Sub

    <Test>
    Public Sub TheHistogramShowsTheImageLevels()
        StartWith(3, 10, 10, 200)
        frm.btnHistogram.PerformClick()
        Dim graph = Application.OpenForms.OfType(Of Stubs.HistogramForm)().Single()
        ' Only the levels whose count is nonzero are kept, so the two pixels at 10 count once.
        Dim levels = Enumerable.Range(0, 256).Where(Function(level) graph.Counts(level) > 0)
        graph.Close()
        Assert.That(levels, Iz.EqualTo({10, 200}))
    End Sub

    <Test>
    Public Sub TheRegionLimitsProcessingAndIsDrawnInBlue()
        Dim black = Bmp("black.bmp", 6, 4, 8, Function(x, y, c) 0)
        StartWithFiles()
        Load(black)
        ' Corners given end first: the region is x 1 to 4, y 1 to 2, its edges included.
        Dialogs.Run(Sub() frm.btnExeRegion.PerformClick(),
                    Sub(dialog)
                        ' The four boxes are taken in the order the dialog holds them.
                        Dim corners = Dialogs.Find(Of NumericUpDown)(dialog).ToArray()
                        corners(0).Value = 4
                        corners(1).Value = 2
                        corners(2).Value = 1
                        corners(3).Value = 1
                        Dialogs.Click("OK")(dialog)
                    End Sub)
        Dim inside = New Byte() {0, 0, 0, 0, 0, 0,
                                 0, 255, 255, 255, 255, 0,
                                 0, 255, 255, 255, 255, 0,
                                 0, 0, 0, 0, 0, 0}
        ' The V curve turns black into 255, but only inside the region, edges included.
        frm.btnVal.PerformClick()
        Assert.That(Image1, Iz.EqualTo(inside))
        ' The region is also drawn on the display as a single blue rectangle.
        Assert.That(frm.AxZenlanoDisplayEx1.Overlay.Single(), Iz.EqualTo(New KeyValuePair(Of Color, Rectangle)(Color.FromArgb(0, 0, 255), Rectangle.FromLTRB(1, 1, 4, 2))))

        Dialogs.Run(Sub() frm.btnExeRegion.PerformClick(), Dialogs.Click("キャンセル"))
        ' The black image is loaded again so the next run shows which region is in force.
        Load(black)
        frm.btnVal.PerformClick()
        Assert.That(Image1, Iz.EqualTo(inside), "a cancelled dialog keeps the region")
        Assert.That(frm.AxZenlanoDisplayEx1.Overlay.Single().Value, Iz.EqualTo(Rectangle.FromLTRB(1, 1, 4, 2)))
    End Sub
End Class
