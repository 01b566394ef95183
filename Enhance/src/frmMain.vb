' A Windows Forms window that takes 8-bit gray images from a capture device or bitmap files,
' changes their gray levels through AxZenlanoEnhance1 and shows the result. Every enhancement
' reads AxZenlanoImage1, writes AxZenlanoImage2 and draws AxZenlanoImage2. Most enhancements then
' copy AxZenlanoImage2 back into AxZenlanoImage1, so AxZenlanoImage1 usually holds the latest
' result and is what gets saved, graphed or processed next. Load sets the shared fields:
' m_blnVideoOpened decides whether FormClosed closes the device, m_strDirectory seeds the bitmap
' dialogs, and m_ExeRegion carries the processing rectangle between ROI selections. CreateDisplay
' runs in Load before the first DrawImage.
Option Strict Off
Option Explicit On

Imports FVDATASLib

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' All four corners start at -1. The ROI dialog receives this rectangle as its starting value,
    ''' and SetInspectArea receives it after each ROI selection.
    ''' </summary>
    Private m_ExeRegion As FvRectangle = New FvRectangleClass
    ''' <summary>
    ''' Read only in FormClosed. It is set True once OpenDevice returns without an exception and
    ''' stays True even if the later test grab fails.
    ''' </summary>
    Private m_blnVideoOpened As Boolean ''ビデオをオープンしたフラグ
    Private m_strVideoConfFilePath As String 'VideoConfファイルのパス

    ''' <summary>
    ''' Captured once in Load, before any file dialog runs, and reused as InitialDirectory for both
    ''' bitmap dialogs.
    ''' </summary>
    Private m_strDirectory As String 'アプリケーション起動時のディレクトリ

    Public Sub New()

        MyBase.New()

        'メインフォーム インスタンス作成時に１度だけ実行してください。
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Startup order is licence, video configuration file, OpenDevice, a test grab, then the
    ''' display. Declining the licence ends the program. A failure in either video step skips to
    ''' CreateDisplay and the first DrawImage, and leaves grabbing disabled.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The path entered in this dialog is taken only when it closes with OK.
        Dim fVideoConf As New frmSelectVideoConfFile
        Dim frmLicence As New frmLicence
        ' Filled by reference by GetErrReport after a failed device call, and shown in the error
        ' message.
        Dim bErr As Integer

        m_blnVideoOpened = False

        ' Grabbing stays disabled unless every video step below succeeds.
        Me.btnGrab.Enabled = False

        '処理範囲を初期化
        m_ExeRegion.xs = -1
        m_ExeRegion.xe = -1
        m_ExeRegion.ys = -1
        m_ExeRegion.ye = -1

        ' Only the bitmap load and save handlers use this directory; the curve handlers leave
        ' InitialDirectory as it is on the shared dialogs.
        m_strDirectory = System.IO.Directory.GetCurrentDirectory()
        ''ライセンス設定
        If frmLicence.ShowDialog() = Windows.Forms.DialogResult.Yes Then
            'フレームグラバーの初期化
            m_strVideoConfFilePath = ""
            ' On Cancel the path stays "", so the length test below skips all video setup and
            ' startup goes straight to the display with grabbing off.
            If fVideoConf.ShowDialog() = Windows.Forms.DialogResult.OK Then
                m_strVideoConfFilePath = fVideoConf.strVideoConfFilePath
            End If

            If m_strVideoConfFilePath.Length <> 0 Then
                Me.AxZenlanoVideo1.VideoConfFile = m_strVideoConfFilePath
                Try
                    ' Failures arrive as exceptions. The control's own error code is then fetched
                    ' with GetErrReport.
                    Me.AxZenlanoVideo1.OpenDevice()

                Catch exp As Exception
                    Me.AxZenlanoVideo1.GetErrReport(bErr)
                    MsgBox("キャプチャボードのオープンに失敗しました｡ ErrCode = " & bErr.ToString & vbCrLf & _
                    "画像ファイルのみの利用になります。", MsgBoxStyle.Exclamation, "エラー")
                    ' Jumping here skips setting m_blnVideoOpened, so FormClosed will not call
                    ' CloseDevice for a device that failed to open.
                    GoTo InitDisplay
                End Try
                m_blnVideoOpened = True

                ' Waits 350 ms between opening the device and the first ChangeImageSize and
                ' GrabSync calls.
                System.Threading.Thread.Sleep(350)

                'Videoの取り込むmemoryの設定
                Me.AxZenlanoVideo1.ChangeImageSize(Me.AxZenlanoImage1.GetOcx())

                'ビデオ取り込みのテスト
                Try
                    ' btnGrab is enabled only after this test grab succeeds; FormClosed closes the
                    ' opened device either way.
                    Me.AxZenlanoVideo1.GrabSync(Me.AxZenlanoImage1.GetOcx())

                Catch exp As Exception
                    Me.AxZenlanoVideo1.GetErrReport(bErr)
                    MsgBox("ビデオの取込に失敗しました｡ ErrCode = " & bErr.ToString & vbCrLf & _
                    "画像ファイルのみの利用になります。", MsgBoxStyle.Exclamation, "エラー")
                    ' The device is already open here, so m_blnVideoOpened stays True while
                    ' btnGrab stays disabled.
                    GoTo InitDisplay
                End Try

                Me.btnGrab.Enabled = True

            End If
        Else
            End
        End If

        '起動時に描画先のデバイスコンテキストを作成します｡
InitDisplay:
        ' Every path except a declined licence reaches this point. The first DrawImage shows
        ' whatever AxZenlanoImage1 holds, which is the test grab only when it succeeded.
        Me.AxZenlanoDisplayEx1.CreateDisplay()
        Me.AxZenlanoDisplayEx1.DrawImage(Me.AxZenlanoImage1.GetOcx())
    End Sub
    'ウィンドウ サイズ変更時に呼ばれるイベント ハンドラ
    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        '通常状態と最大化状態以外は処理対象外です。
        If Me.WindowState = FormWindowState.Normal Or _
           Me.WindowState = FormWindowState.Maximized Then
            Dim csize As Size

            'ディスプレイコントロールのサイズはウィンドウ幅から決定されます｡
            csize = New Size
            ' Keeps the display 20 px from the right edge. Example: form Width 800 and display
            ' Left 10 give a width of 770.
            csize.Width = Me.Width - Me.AxZenlanoDisplayEx1.Left - 20
            ' Leaves 55 px below the display. Example: Height 600 and Top 40 give 505.
            csize.Height = Me.Height - Me.AxZenlanoDisplayEx1.Top - 55
            Me.AxZenlanoDisplayEx1.Size = csize
        End If
    End Sub
    ''' <summary>
    ''' Pairs with OpenDevice in Load through m_blnVideoOpened.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.FormClosedEventArgs) _
        Handles MyBase.FormClosed

        'ビデオを初期化した場合だけビデオデバイスをクローズします｡

        If m_blnVideoOpened Then
            Me.AxZenlanoVideo1.CloseDevice()
        End If
    End Sub
    ''' <summary>
    ''' ChangeImageSize runs before every grab so that AxZenlanoImage1 matches the video size even
    ''' after a bitmap of another size was loaded.
    ''' </summary>
    Private Sub btnGrab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrab.Click
        Dim bErr As Integer

        '取り込み
        Me.AxZenlanoVideo1.ChangeImageSize(Me.AxZenlanoImage1.GetOcx())
        Try
            ' After a failed grab the draw below still runs and shows whatever AxZenlanoImage1 already
            ' held.
            Me.AxZenlanoVideo1.GrabSync(Me.AxZenlanoImage1.GetOcx())
        Catch exp As Exception
            Me.AxZenlanoVideo1.GetErrReport(bErr)
            MsgBox("ビデオの取込に失敗しました｡ErrCode=" & bErr.ToString, MsgBoxStyle.Exclamation, "エラー")
        End Try

        '表示
        Me.AxZenlanoDisplayEx1.DrawImage(Me.AxZenlanoImage1.GetOcx())

    End Sub
    Private Sub btnLoadImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadImage.Click
        '起動時のディレクトリから読み込む
        Me.OpenFileDialog1.InitialDirectory = m_strDirectory

        'ファイルの選択
        Me.OpenFileDialog1.Filter = "bitmap file(*.bmp)|*.bmp"
        Me.OpenFileDialog1.DefaultExt = "*.bmp"
        ' Cancel leaves the image and the display unchanged.
        If Me.OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If Me.OpenFileDialog1.FileName.Length > 0 Then
            'ファイルの設定
            Me.AxZenlanoFileAccess1.FilePath = Me.OpenFileDialog1.FileName

            'ファイルの読込
            Dim bErr As Integer
            Try
                ' On failure the handler exits before the 8-bit check and before drawing.
                Me.AxZenlanoFileAccess1.LoadBitmap(Me.AxZenlanoImage1.GetOcx())
            Catch exp As Exception
                Me.AxZenlanoFileAccess1.GetErrReport(bErr)
                MsgBox("読込みに失敗しました。(ErrCode=" & bErr.ToString & ")", MsgBoxStyle.Exclamation, "読み込み失敗")
                Exit Sub
            End Try

            ' Any image that is not 8-bit gray leaves AxZenlanoImage1 set to 8-bit gray at 512 x 480
            ' before it is drawn.
            If Me.AxZenlanoImage1.BitPerPixel <> 8 Or Me.AxZenlanoImage1.ImageType <> FVXCOMIMAGELib.FVXIMAGE_IMAGE_TYPE.FVXIMAGE_IMAGE_TYPE_GRAY Then
                MsgBox("8bitグレイの画像ではありません", MsgBoxStyle.OkOnly, "error")
                Me.AxZenlanoImage1.BitPerPixel = 8
                Me.AxZenlanoImage1.ImageType = FVXCOMIMAGELib.FVXIMAGE_IMAGE_TYPE.FVXIMAGE_IMAGE_TYPE_GRAY
                Me.AxZenlanoImage1.ImageWidth = 512
                Me.AxZenlanoImage1.ImageHeight = 480
            End If

            '表示
            Me.AxZenlanoDisplayEx1.DrawImage(Me.AxZenlanoImage1.GetOcx())
        End If

    End Sub
    ''' <summary>
    ''' Saves AxZenlanoImage1. After btnLoadCurve the saved image therefore differs from the one on
    ''' screen, because that result stays only in AxZenlanoImage2.
    ''' </summary>
    Private Sub btnSaveImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveImage.Click
        '起動時のディレクトリをデフォルトに設定
        Me.SaveFileDialog1.InitialDirectory = m_strDirectory
        ' bmpファイルを指定します。
        Me.SaveFileDialog1.Filter = "bitmap file(*.bmp)|*.bmp"
        Me.SaveFileDialog1.DefaultExt = "*.bmp"
        '指定したファイル取得
        If Me.SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If Me.SaveFileDialog1.FileName.Length > 0 Then
            'ファイルの設定
            Me.AxZenlanoFileAccess1.FilePath = Me.SaveFileDialog1.FileName
            'ファイルの保存
            Dim bErr As Integer
            Try
                ' Save errors are reported only; FilePath keeps the chosen name.
                Me.AxZenlanoFileAccess1.SaveBitmap(Me.AxZenlanoImage1.GetOcx())
            Catch exp As Exception
                Me.AxZenlanoFileAccess1.GetErrReport(bErr)
                MsgBox("保存に失敗しました。(ErrCode=" & bErr.ToString & ")", MsgBoxStyle.Exclamation, "保存失敗")
            End Try
        End If
    End Sub
    Private Sub btnGamma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGamma.Click
        'ガンマ画面を表示
        frmGamma.ShowDialog()


        '実行（結果を出力用の画像に作成）
        Me.AxZenlanoPerformanceCounter1.StartCount()
        ' Reads AxZenlanoImage1 and writes AxZenlanoImage2 with the curve AxZenlanoEnhance1 holds when the
        ' dialog closes. The dialog result is not checked. The copy back into AxZenlanoImage1 below
        ' makes each step build on the previous result.
        Me.AxZenlanoEnhance1.Execute(Me.AxZenlanoImage1.GetOcx(), Me.AxZenlanoImage2.GetOcx())
        ' StartCount and StopCount wrap only Execute, so drawing time is excluded. The counter is
        ' formatted as milliseconds, e.g. 3.456 shows as "3.46ms".
        Dim counter As Double
        Me.AxZenlanoPerformanceCounter1.StopCount(counter)

        '結果表示
        Me.AxZenlanoDisplayEx1.DrawImage(Me.AxZenlanoImage2.GetOcx())

        '実行時間表示
        Me.txtTime.Text = Format(counter, "0.00ms")
        'undo用
        Me.AxZenlanoImage2.CopyTo(Me.AxZenlanoImage1.GetOcx())

    End Sub
    ''' <summary>
    ''' Follows the same steps as btnGamma_Click but shows frmBC. Execute uses whatever curve
    ''' AxZenlanoEnhance1 holds when that dialog closes.
    ''' </summary>
    Private Sub btnBC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBC.Click
        '明るさ/コントラスト画面を表示
        frmBC.ShowDialog()


        '実行（結果を出力用の画像に作成）
        Me.AxZenlanoPerformanceCounter1.StartCount()
        ' Execute reads AxZenlanoImage1 and writes AxZenlanoImage2; the copy back at the end lets
        ' the next step build on this result.
        Me.AxZenlanoEnhance1.Execute(Me.AxZenlanoImage1.GetOcx(), Me.AxZenlanoImage2.GetOcx())
        Dim counter As Double
        Me.AxZenlanoPerformanceCounter1.StopCount(counter)

        '結果表示
        Me.AxZenlanoDisplayEx1.DrawImage(Me.AxZenlanoImage2.GetOcx())

        '実行時間表示
        Me.txtTime.Text = Format(counter, "0.00ms")
        'undo用
        Me.AxZenlanoImage2.CopyTo(Me.AxZenlanoImage1.GetOcx())

    End Sub
    ''' <summary>
    ''' Builds a V-shaped curve that maps input 0 to 255, input 128 to 0 and input 255 to 255. Dark
    ''' and bright pixels both come out bright and mid-gray comes out black. The elapsed time is
    ''' measured but txtTime is not updated.
    ''' </summary>
    Private Sub btnVal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVal.Click
        '画像の階調をＶ字型に変換する
        '座標（0，255）を結ぶ）
        Me.AxZenlanoEnhance1.InitCurve()
        ' InitCurve runs first so that these three points form the whole curve.
        Me.AxZenlanoEnhance1.SetCurve(0, 255)
        Me.AxZenlanoEnhance1.SetCurve(128, 0)
        Me.AxZenlanoEnhance1.SetCurve(255, 255)

        '速度調査
        Me.AxZenlanoPerformanceCounter1.StartCount()
        Me.AxZenlanoEnhance1.Execute(Me.AxZenlanoImage1.GetOcx(), Me.AxZenlanoImage2.GetOcx())
        Dim counter As Double
        Me.AxZenlanoPerformanceCounter1.StopCount(counter)

        '処理結果表示
        Me.AxZenlanoDisplayEx1.DrawImage(Me.AxZenlanoImage2.GetOcx())

        'undo用
        Me.AxZenlanoImage2.CopyTo(Me.AxZenlanoImage1.GetOcx())
    End Sub
    ''' <summary>
    ''' Execute, drawing and the copy back run only when EditCurve sets cancel to 1; any other value
    ''' leaves both images and txtTime untouched.
    ''' </summary>
    Private Sub btnEditCurve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditCurve.Click
        Dim counter As Double
        Dim cancel As Integer

        '階調の編集（編集によってカーブ（座標配列）が作成され、
        'キャンセルボタンで終了した場合、cancel=1を返す）
        Me.AxZenlanoEnhance1.EditCurve(cancel, Me.AxZenlanoImage1.GetOcx())

        'if end button is pressed 
        If cancel = 1 Then

            Me.AxZenlanoPerformanceCounter1.StartCount()

            '実行（結果を出力用の画像に作成）
            Me.AxZenlanoEnhance1.Execute(Me.AxZenlanoImage1.GetOcx(), Me.AxZenlanoImage2.GetOcx())
            Me.AxZenlanoPerformanceCounter1.StopCount(counter)

            '結果表示
            Me.AxZenlanoDisplayEx1.DrawImage(Me.AxZenlanoImage2.GetOcx())

            '実行時間表示
            Me.txtTime.Text = Format(counter, "0.00ms")

            'undo用
            Me.AxZenlanoImage2.CopyTo(Me.AxZenlanoImage1.GetOcx())

        End If

    End Sub
    ''' <summary>
    ''' Reuses OpenFileDialog1, which was last configured by the bitmap load. Filter and DefaultExt
    ''' are reset here, while InitialDirectory keeps any earlier value.
    ''' </summary>
    Private Sub btnLoadCurve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadCurve.Click
        'ファイルの選択
        Me.OpenFileDialog1.Filter = "curve file(*.cuv)|*.cuv"
        Me.OpenFileDialog1.DefaultExt = ".cuv"
        ' The loaded curve stays in AxZenlanoEnhance1 after this handler, so btnSaveCurve writes
        ' it back unless another step replaces it first.
        If Me.OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If Me.OpenFileDialog1.FileName.Length > 0 Then
            'ファイルの設定
            Me.AxZenlanoEnhance1.CurveFilePath = Me.OpenFileDialog1.FileName

            'ファイルの読込
            Me.AxZenlanoEnhance1.LoadCurve()

            '階調の変換処理
            Me.AxZenlanoEnhance1.Execute(Me.AxZenlanoImage1.GetOcx(), Me.AxZenlanoImage2.GetOcx())
            ' This result is neither timed nor copied back into AxZenlanoImage1, so the next step
            ' starts from the image before this curve.
            Me.AxZenlanoDisplayEx1.DrawImage(Me.AxZenlanoImage2.GetOcx())

        End If

    End Sub
    ''' <summary>
    ''' Writes whichever curve AxZenlanoEnhance1 last received, whether from a dialog, btnVal,
    ''' EditCurve or LoadCurve.
    ''' </summary>
    Private Sub btnSaveCurve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCurve.Click
        ' curveのファイルを指定します。
        Me.SaveFileDialog1.Filter = "curve file(*.cuv)|*.cuv"
        Me.SaveFileDialog1.DefaultExt = ".cuv"
        '指定したファイル取得
        If Me.SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If Me.SaveFileDialog1.FileName.Length > 0 Then
            'ファイルの設定
            Me.AxZenlanoEnhance1.CurveFilePath = Me.SaveFileDialog1.FileName
            'ファイルの保存
            Me.AxZenlanoEnhance1.SaveCurve()
        End If
    End Sub
    ''' <summary>
    ''' Unlike Execute, Equalization takes both images directly and derives its curve from
    ''' AxZenlanoImage1 itself.
    ''' </summary>
    Private Sub btnEqualization_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEqualization.Click
        Dim counter As Double

        '速度調査
        Me.AxZenlanoPerformanceCounter1.StartCount()

        '階調の均等化（ヒストグラムの頻度を計算してからcurveを作る）
        'AxZenlanoEnhance1によって画像がimage2に作成される
        Me.AxZenlanoEnhance1.Equalization(Me.AxZenlanoImage1.GetOcx(), Me.AxZenlanoImage2.GetOcx())

        Me.AxZenlanoPerformanceCounter1.StopCount(counter)

        '結果表示
        Me.AxZenlanoDisplayEx1.DrawImage(Me.AxZenlanoImage2.GetOcx())

        Me.txtTime.Text = Format(counter, "0.00ms")

        'undo用
        Me.AxZenlanoImage2.CopyTo(Me.AxZenlanoImage1.GetOcx())


    End Sub
    Private Sub btnNormalization_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNormalization.Click
        Dim counter As Double
        Dim slevel As Integer

        '最小頻度の設定を行う
        Dim strInput As String
        ' An empty string from Cancel fails TryParse, just like text such as "abc". Either case
        ' exits before any timing or processing; "10" gives slevel = 10.
        strInput = InputBox("最小ヒストグラム頻度を入力してください")

        '数型への変換チェック
        If Not Integer.TryParse(strInput, slevel) Then
            Exit Sub
        End If

        'インプットエリアに入力された最小頻度
        '以下でなければ、その範囲においてノーマライズ処理を行う

        '速度調査
        Me.AxZenlanoPerformanceCounter1.StartCount()

        '階調の正規化（入力された最小頻度を基準に処理を行う）
        Me.AxZenlanoEnhance1.Normalization(Me.AxZenlanoImage1.GetOcx(), Me.AxZenlanoImage2.GetOcx(), slevel)

        Me.AxZenlanoPerformanceCounter1.StopCount(counter)

        '結果表示
        Me.AxZenlanoDisplayEx1.DrawImage(Me.AxZenlanoImage2.GetOcx())
        Me.txtTime.Text = Format(counter, "0.00ms")

        'undo用
        Me.AxZenlanoImage2.CopyTo(Me.AxZenlanoImage1.GetOcx())


    End Sub
    Private Sub btnHistogram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistogram.Click
        ' Shows the histogram of AxZenlanoImage1, which is the latest result except after
        ' btnLoadCurve.
        Me.AxZenlanoHistogram1.ShowGraph(Me.AxZenlanoImage1.GetOcx())
    End Sub

    ''' <summary>
    ''' The dialog starts from the current m_ExeRegion, which is (-1,-1)-(-1,-1) before the first
    ''' selection. A cancelled or invalid selection keeps the previous rectangle, yet the steps
    ''' after the If still apply and draw it.
    ''' </summary>
    Private Sub btnExeRegion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExeRegion.Click
        Dim bErr As Integer
        Dim xtmp As Double

        '範囲の設定
        Me.AxZenlanoROI1.SetRectangle(m_ExeRegion)

        '点指定での設定チェック
        Me.AxZenlanoROI1.UsePoint = False

        ' bErr is set to 1 by the dialog when it completes; any other value leaves m_ExeRegion
        ' unchanged.
        Me.AxZenlanoROI1.MakeROIDialog(Me.AxZenlanoImage1.GetOcx(), bErr)

        '範囲の設定ができた時にだけ、範囲を取得します
        Dim crect As Integer
        crect = Me.AxZenlanoROI1.CheckRectangle

        ' Both the dialog result and CheckRectangle must be 1. With `And`, both operands are
        ' evaluated.
        If bErr = 1 And crect = 1 Then
            Me.AxZenlanoROI1.GetRectangle(m_ExeRegion)

            '入れ替えのチェック
            If m_ExeRegion.xe < m_ExeRegion.xs Then
                xtmp = m_ExeRegion.xs
                m_ExeRegion.xs = m_ExeRegion.xe
                m_ExeRegion.xe = xtmp
            End If

            ' Same swap for the vertical extent, reusing xtmp.
            If m_ExeRegion.ye < m_ExeRegion.ys Then
                xtmp = m_ExeRegion.ys
                m_ExeRegion.ys = m_ExeRegion.ye
                m_ExeRegion.ye = xtmp
            End If

        End If

        '検査領域の設定
        Me.AxZenlanoEnhance1.SetInspectArea(m_ExeRegion)

        '以前、書き込んでいた内容をクリアーする
        Me.AxZenlanoDisplayEx1.ClearOverlay()

        '枠の描画
        Me.AxZenlanoDisplayEx1.PenColor = System.Drawing.Color.FromArgb(0, 0, 255)    'Blue
        ' ClearOverlay ran first, so only the current rectangle appears, drawn with the blue pen
        ' set just above.
        Me.AxZenlanoDisplayEx1.DrawData(0, m_ExeRegion)

    End Sub
End Class
