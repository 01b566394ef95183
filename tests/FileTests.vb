Imports System.IO

''' <summary>
''' Covers loading and saving bitmaps through frmMain's image buttons. An 8-bit gray bitmap fills
''' AxZenlanoImage1 and the display. Other depths and files that are not bitmaps are refused with a
''' message. A saved image is 8-bit and loads back with the same levels.
''' </summary>
Public Class FileTests
    Inherits MainFormTest

    <Test>
    Public Sub AnEightBitGrayBitmapLoadsAndShows()
        StartWith(3, 10, 20, 30, 40, 50, 60)

        Assert.That({frm.AxZenlanoImage1.ImageWidth, frm.AxZenlanoImage1.ImageHeight}, Iz.EqualTo({3, 2}))
        Assert.That(Image1, Iz.EqualTo({10, 20, 30, 40, 50, 60}))
        ' Only the first row is shown, so six levels with width 3 give height 2.
        Assert.That(Shown(3), Iz.EqualTo({10, 20, 30}))
    End Sub

    <Test>
    Public Sub ImagesThatAreNotEightBitGrayAreRefused()
        StartWith(2, 7, 8)
        Dim messages As New List(Of String)

        Load(Bmp("colour.bmp", 2, 1, 24, Function(x, y, c) 99), Dialogs.Message(messages))
        Assert.That(messages, Iz.EqualTo({"error: 8bitグレイの画像ではありません"}))
        ' After a refused load the earlier 2-pixel image is gone. A blank 512 by 480 8-bit image
        ' is left in its place.
        Assert.That({frm.AxZenlanoImage1.ImageWidth, frm.AxZenlanoImage1.ImageHeight, frm.AxZenlanoImage1.BitPerPixel}, Iz.EqualTo({512, 480, 8}))
        Assert.That(Image1.Distinct(), Iz.EqualTo({0}))

        Dim text = Path.Combine(folder, "text.bmp")
        File.WriteAllText(text, "not a bitmap")
        messages.Clear()
        Load(text, Dialogs.Message(messages))
        Assert.That(messages, Iz.EqualTo({"読み込み失敗: 読込みに失敗しました。(ErrCode=2)"}))
    End Sub

    <Test>
    Public Sub SavingWritesABitmapThatLoadsAgain()
        StartWith(3, 1, 2, 3, 4, 5, 6)
        Dim saved = Path.Combine(folder, "saved.bmp")

        Dialogs.Run(Sub() frm.btnSaveImage.PerformClick(), Dialogs.ChooseFile(saved))
        ' Offset 28 of a BMP header holds the bits per pixel, the same place Bmp writes them.
        Assert.That(File.ReadAllBytes(saved)(28), Iz.EqualTo(8))
        ' Another image is loaded first, so the reload below must take its levels from the saved
        ' file.
        Load(Bmp("other.bmp", 1, 1, 8, Function(x, y, c) 0))
        Load(saved)
        Assert.That(Image1, Iz.EqualTo({1, 2, 3, 4, 5, 6}))

        Dim messages As New List(Of String)
        ' Saving to a path that cannot be written ends in an error message.
        Dialogs.Run(Sub() frm.btnSaveImage.PerformClick(), Dialogs.ChooseFile("/proc/saved.bmp"), Dialogs.Message(messages))
        Assert.That(messages, Iz.EqualTo({"保存失敗: 保存に失敗しました。(ErrCode=1)"}))
    End Sub
End Class
