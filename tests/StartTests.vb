Imports System.IO

''' <summary>
''' Covers startup through Start, which accepts the licence and answers the video configuration
''' dialog. A configuration that opens enables Grab and shows a 640 by 480 test frame. With no
''' camera, Grab stays disabled and the display stays 512 by 480. Declining the licence is checked
''' in a separate process. Grabbing, closing and resizing run against a started form.
''' </summary>
Public Class StartTests
    Inherits MainFormTest

    <Test>
    Public Sub AnExistingConfigurationOpensTheCameraAndShowsATestGrab()
        Dim conf = Path.Combine(folder, "browsed.conf")
        File.WriteAllText(conf, "")
        ' Browse opens a file dialog inside this answer. Dialogs answers that nested dialog with
        ' the next queued answer, ChooseFile, before OK is clicked.
        Start(Sub(dialog)
                  Dialogs.Click("参照...")(dialog)
                  Dialogs.Click("OK")(dialog)
              End Sub,
              Dialogs.ChooseFile(conf))

        Assert.That(frm.btnGrab.Enabled, Iz.True)
        Assert.That({frm.AxZenlanoImage1.ImageWidth, frm.AxZenlanoImage1.ImageHeight}, Iz.EqualTo({640, 480}))
        ' The test grab's first row starts with levels 0, 1 and 2.
        Assert.That(Shown(3), Iz.EqualTo({0, 1, 2}))
    End Sub

    <Test>
    Public Sub WithoutACameraOnlyFilesAreLeft()
        StartWithFiles()
        Assert.That(frm.btnGrab.Enabled, Iz.False)
        Assert.That(frm.AxZenlanoDisplayEx1.Picture.Size, Iz.EqualTo(New Size(512, 480)))
        frm.Close()

        Dim messages As New List(Of String)
        ' A path that does not exist makes the capture board fail to open. The message box reports
        ' the failure, then the program goes on with files only.
        Start(Dialogs.Type(Path.Combine(folder, "missing.conf")), Dialogs.Message(messages))
        Assert.That(messages, Iz.EqualTo({"エラー: キャプチャボードのオープンに失敗しました｡ ErrCode = 1" & vbCrLf & "画像ファイルのみの利用になります。"}))
        Assert.That(frm.btnGrab.Enabled, Iz.False)
        Assert.That(frm.AxZenlanoDisplayEx1.Picture.Size, Iz.EqualTo(New Size(512, 480)))
    End Sub

    <Test>
    Public Sub DecliningTheLicenceEndsTheProgram()
        ' The program runs in its own process under mono, so its ending cannot end the test run.
        Using program = Process.Start(New ProcessStartInfo("mono", """" & GetType(frmMain).Assembly.Location & """") With {.UseShellExecute = False})
            ' The script looks among visible windows for one named いいえ and clicks it. It exits
            ' with 0 only when it has clicked.
            Dim clickNo = "for w in $(xdotool search --onlyvisible --name ''); do [ ""$(xdotool getwindowname $w)"" = いいえ ] && xdotool mousemove --window $w 10 10 click 1 && exit 0; done; exit 1"
            ' The licence dialog may take a while to appear. Up to 40 tries, 500 ms apart, give it
            ' about 20 seconds.
            For attempt = 1 To 40
                Using xdotool = Process.Start(New ProcessStartInfo("bash", "-c """ & clickNo.Replace("""", "\""") & """") With {.UseShellExecute = False})
                    xdotool.WaitForExit()
                    If xdotool.ExitCode = 0 Then Exit For
                End Using
                Threading.Thread.Sleep(500)
            Next
            Dim ended = program.WaitForExit(10000)
            ' A program that is still running is killed, so no process outlives the test.
            If Not ended Then program.Kill()
            Assert.That(ended, Iz.True, "the program is still running")
            Assert.That(program.ExitCode, Iz.EqualTo(0))
        End Using
    End Sub

    <Test>
    Public Sub GrabShowsTheNextFrame()
        StartWithCamera()
        frm.btnGrab.PerformClick()
        ' The grab at startup took the frame starting at 0, so this grab shows the next one,
        ' starting at 16.
        Assert.That(Shown(2), Iz.EqualTo({16, 17}))
        Assert.That(Image1.Take(2), Iz.EqualTo({16, 17}))
    End Sub

    <Test>
    Public Sub ClosingClosesTheCamera()
        StartWithCamera()
        frm.Close()
        ' Once the form has closed, grabbing throws, which shows the camera was closed.
        Assert.Throws(Of InvalidOperationException)(Sub() frm.AxZenlanoVideo1.GrabSync(frm.AxZenlanoImage1.GetOcx()))
    End Sub

    <Test>
    Public Sub TheDisplayFollowsTheWindowSize()
        StartWithFiles()
        ' A known size is set first, so the growth below starts from a fixed layout.
        frm.Size = New Size(700, 600)
        Dim before = frm.AxZenlanoDisplayEx1.Size
        frm.Size += New Size(40, 30)
        Assert.That(frm.AxZenlanoDisplayEx1.Size, Iz.EqualTo(before + New Size(40, 30)))
    End Sub
End Class
