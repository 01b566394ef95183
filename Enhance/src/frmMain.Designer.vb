<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.btnGrab = New System.Windows.Forms.Button
        Me.btnLoadImage = New System.Windows.Forms.Button
        Me.btnSaveImage = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.btnGamma = New System.Windows.Forms.Button
        Me.btnBC = New System.Windows.Forms.Button
        Me.btnVal = New System.Windows.Forms.Button
        Me.btnEditCurve = New System.Windows.Forms.Button
        Me.btnLoadCurve = New System.Windows.Forms.Button
        Me.btnSaveCurve = New System.Windows.Forms.Button
        Me.btnEqualization = New System.Windows.Forms.Button
        Me.btnNormalization = New System.Windows.Forms.Button
        Me.btnHistogram = New System.Windows.Forms.Button
        Me.btnExeRegion = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtTime = New System.Windows.Forms.TextBox
        Me.AxZenlanoHistogram1 = New AxRalvaRia.AxZenlanoHistogram
        Me.AxZenlanoEnhance1 = New AxFVXCOMENHANCELib.AxZenlanoEnhance
        Me.AxZenlanoROI1 = New AxFVXCOMROILib.AxZenlanoROI
        Me.AxZenlanoPerformanceCounter1 = New AxMideVo.AxZenlanoPerformanceCounter
        Me.AxZenlanoVideo1 = New AxFVXCOMVIDEOLib.AxZenlanoVideo
        Me.AxZenlanoImage2 = New AxFVXCOMIMAGELib.AxZenlanoImage
        Me.AxZenlanoImage1 = New AxFVXCOMIMAGELib.AxZenlanoImage
        Me.AxZenlanoFileAccess1 = New AxFVXCOMFILEACCESSLib.AxZenlanoFileAccess
        Me.AxZenlanoDisplayEx1 = New AxFVXCOMDISPLAYEXLib.AxZenlanoDisplayEx
        CType(Me.AxZenlanoHistogram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxZenlanoEnhance1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxZenlanoROI1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxZenlanoPerformanceCounter1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxZenlanoVideo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxZenlanoImage2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxZenlanoImage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxZenlanoFileAccess1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxZenlanoDisplayEx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnGrab
        '
        Me.btnGrab.Location = New System.Drawing.Point(12, 12)
        Me.btnGrab.Name = "btnGrab"
        Me.btnGrab.Size = New System.Drawing.Size(106, 31)
        Me.btnGrab.TabIndex = 1
        Me.btnGrab.Text = "取込"
        Me.btnGrab.UseVisualStyleBackColor = True
        '
        'btnLoadImage
        '
        Me.btnLoadImage.Location = New System.Drawing.Point(12, 49)
        Me.btnLoadImage.Name = "btnLoadImage"
        Me.btnLoadImage.Size = New System.Drawing.Size(106, 31)
        Me.btnLoadImage.TabIndex = 2
        Me.btnLoadImage.Text = "画像ファイル読込"
        Me.btnLoadImage.UseVisualStyleBackColor = True
        '
        'btnSaveImage
        '
        Me.btnSaveImage.Location = New System.Drawing.Point(12, 86)
        Me.btnSaveImage.Name = "btnSaveImage"
        Me.btnSaveImage.Size = New System.Drawing.Size(106, 31)
        Me.btnSaveImage.TabIndex = 3
        Me.btnSaveImage.Text = "画像ファイル保存"
        Me.btnSaveImage.UseVisualStyleBackColor = True
        '
        'btnGamma
        '
        Me.btnGamma.Location = New System.Drawing.Point(12, 133)
        Me.btnGamma.Name = "btnGamma"
        Me.btnGamma.Size = New System.Drawing.Size(106, 30)
        Me.btnGamma.TabIndex = 12
        Me.btnGamma.Text = "ガンマ"
        Me.btnGamma.UseVisualStyleBackColor = True
        '
        'btnBC
        '
        Me.btnBC.Location = New System.Drawing.Point(12, 169)
        Me.btnBC.Name = "btnBC"
        Me.btnBC.Size = New System.Drawing.Size(106, 30)
        Me.btnBC.TabIndex = 13
        Me.btnBC.Text = "明るさ/コントラスト"
        Me.btnBC.UseVisualStyleBackColor = True
        '
        'btnVal
        '
        Me.btnVal.Location = New System.Drawing.Point(12, 205)
        Me.btnVal.Name = "btnVal"
        Me.btnVal.Size = New System.Drawing.Size(106, 30)
        Me.btnVal.TabIndex = 14
        Me.btnVal.Text = "値指定サンプル"
        Me.btnVal.UseVisualStyleBackColor = True
        '
        'btnEditCurve
        '
        Me.btnEditCurve.Location = New System.Drawing.Point(12, 252)
        Me.btnEditCurve.Name = "btnEditCurve"
        Me.btnEditCurve.Size = New System.Drawing.Size(106, 30)
        Me.btnEditCurve.TabIndex = 15
        Me.btnEditCurve.Text = "Curve Edit"
        Me.btnEditCurve.UseVisualStyleBackColor = True
        '
        'btnLoadCurve
        '
        Me.btnLoadCurve.Location = New System.Drawing.Point(12, 281)
        Me.btnLoadCurve.Name = "btnLoadCurve"
        Me.btnLoadCurve.Size = New System.Drawing.Size(106, 30)
        Me.btnLoadCurve.TabIndex = 16
        Me.btnLoadCurve.Text = "Curve Load"
        Me.btnLoadCurve.UseVisualStyleBackColor = True
        '
        'btnSaveCurve
        '
        Me.btnSaveCurve.Location = New System.Drawing.Point(12, 310)
        Me.btnSaveCurve.Name = "btnSaveCurve"
        Me.btnSaveCurve.Size = New System.Drawing.Size(106, 30)
        Me.btnSaveCurve.TabIndex = 17
        Me.btnSaveCurve.Text = "Curve Save"
        Me.btnSaveCurve.UseVisualStyleBackColor = True
        '
        'btnEqualization
        '
        Me.btnEqualization.Location = New System.Drawing.Point(12, 354)
        Me.btnEqualization.Name = "btnEqualization"
        Me.btnEqualization.Size = New System.Drawing.Size(106, 30)
        Me.btnEqualization.TabIndex = 18
        Me.btnEqualization.Text = "Equalization"
        Me.btnEqualization.UseVisualStyleBackColor = True
        '
        'btnNormalization
        '
        Me.btnNormalization.Location = New System.Drawing.Point(12, 390)
        Me.btnNormalization.Name = "btnNormalization"
        Me.btnNormalization.Size = New System.Drawing.Size(106, 30)
        Me.btnNormalization.TabIndex = 19
        Me.btnNormalization.Text = "Normalization"
        Me.btnNormalization.UseVisualStyleBackColor = True
        '
        'btnHistogram
        '
        Me.btnHistogram.Location = New System.Drawing.Point(12, 426)
        Me.btnHistogram.Name = "btnHistogram"
        Me.btnHistogram.Size = New System.Drawing.Size(106, 30)
        Me.btnHistogram.TabIndex = 20
        Me.btnHistogram.Text = "Histogram"
        Me.btnHistogram.UseVisualStyleBackColor = True
        '
        'btnExeRegion
        '
        Me.btnExeRegion.Location = New System.Drawing.Point(12, 462)
        Me.btnExeRegion.Name = "btnExeRegion"
        Me.btnExeRegion.Size = New System.Drawing.Size(106, 30)
        Me.btnExeRegion.TabIndex = 21
        Me.btnExeRegion.Text = "処理範囲設定"
        Me.btnExeRegion.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 498)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "実行時間"
        '
        'txtTime
        '
        Me.txtTime.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtTime.Location = New System.Drawing.Point(13, 513)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.ReadOnly = True
        Me.txtTime.Size = New System.Drawing.Size(105, 19)
        Me.txtTime.TabIndex = 23
        Me.txtTime.Text = "0"
        Me.txtTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AxZenlanoHistogram1
        '
        Me.AxZenlanoHistogram1.Enabled = True
        Me.AxZenlanoHistogram1.Location = New System.Drawing.Point(411, 488)
        Me.AxZenlanoHistogram1.Name = "AxZenlanoHistogram1"
        Me.AxZenlanoHistogram1.OcxState = CType(resources.GetObject("AxZenlanoHistogram1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxZenlanoHistogram1.Size = New System.Drawing.Size(32, 32)
        Me.AxZenlanoHistogram1.TabIndex = 11
        '
        'AxZenlanoEnhance1
        '
        Me.AxZenlanoEnhance1.Enabled = True
        Me.AxZenlanoEnhance1.Location = New System.Drawing.Point(373, 488)
        Me.AxZenlanoEnhance1.Name = "AxZenlanoEnhance1"
        Me.AxZenlanoEnhance1.OcxState = CType(resources.GetObject("AxZenlanoEnhance1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxZenlanoEnhance1.Size = New System.Drawing.Size(32, 32)
        Me.AxZenlanoEnhance1.TabIndex = 10
        '
        'AxZenlanoROI1
        '
        Me.AxZenlanoROI1.Enabled = True
        Me.AxZenlanoROI1.Location = New System.Drawing.Point(335, 486)
        Me.AxZenlanoROI1.Name = "AxZenlanoROI1"
        Me.AxZenlanoROI1.OcxState = CType(resources.GetObject("AxZenlanoROI1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxZenlanoROI1.Size = New System.Drawing.Size(32, 32)
        Me.AxZenlanoROI1.TabIndex = 9
        '
        'AxZenlanoPerformanceCounter1
        '
        Me.AxZenlanoPerformanceCounter1.Enabled = True
        Me.AxZenlanoPerformanceCounter1.Location = New System.Drawing.Point(297, 486)
        Me.AxZenlanoPerformanceCounter1.Name = "AxZenlanoPerformanceCounter1"
        Me.AxZenlanoPerformanceCounter1.OcxState = CType(resources.GetObject("AxZenlanoPerformanceCounter1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxZenlanoPerformanceCounter1.Size = New System.Drawing.Size(32, 32)
        Me.AxZenlanoPerformanceCounter1.TabIndex = 8
        '
        'AxZenlanoVideo1
        '
        Me.AxZenlanoVideo1.Enabled = True
        Me.AxZenlanoVideo1.Location = New System.Drawing.Point(259, 486)
        Me.AxZenlanoVideo1.Name = "AxZenlanoVideo1"
        Me.AxZenlanoVideo1.OcxState = CType(resources.GetObject("AxZenlanoVideo1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxZenlanoVideo1.Size = New System.Drawing.Size(32, 32)
        Me.AxZenlanoVideo1.TabIndex = 7
        '
        'AxZenlanoImage2
        '
        Me.AxZenlanoImage2.Enabled = True
        Me.AxZenlanoImage2.Location = New System.Drawing.Point(221, 486)
        Me.AxZenlanoImage2.Name = "AxZenlanoImage2"
        Me.AxZenlanoImage2.OcxState = CType(resources.GetObject("AxZenlanoImage2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxZenlanoImage2.Size = New System.Drawing.Size(32, 32)
        Me.AxZenlanoImage2.TabIndex = 6
        '
        'AxZenlanoImage1
        '
        Me.AxZenlanoImage1.Enabled = True
        Me.AxZenlanoImage1.Location = New System.Drawing.Point(183, 486)
        Me.AxZenlanoImage1.Name = "AxZenlanoImage1"
        Me.AxZenlanoImage1.OcxState = CType(resources.GetObject("AxZenlanoImage1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxZenlanoImage1.Size = New System.Drawing.Size(32, 32)
        Me.AxZenlanoImage1.TabIndex = 5
        '
        'AxZenlanoFileAccess1
        '
        Me.AxZenlanoFileAccess1.Enabled = True
        Me.AxZenlanoFileAccess1.Location = New System.Drawing.Point(145, 486)
        Me.AxZenlanoFileAccess1.Name = "AxZenlanoFileAccess1"
        Me.AxZenlanoFileAccess1.OcxState = CType(resources.GetObject("AxZenlanoFileAccess1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxZenlanoFileAccess1.Size = New System.Drawing.Size(32, 32)
        Me.AxZenlanoFileAccess1.TabIndex = 4
        '
        'AxZenlanoDisplayEx1
        '
        Me.AxZenlanoDisplayEx1.Enabled = True
        Me.AxZenlanoDisplayEx1.Location = New System.Drawing.Point(125, 11)
        Me.AxZenlanoDisplayEx1.Name = "AxZenlanoDisplayEx1"
        Me.AxZenlanoDisplayEx1.OcxState = CType(resources.GetObject("AxZenlanoDisplayEx1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxZenlanoDisplayEx1.Size = New System.Drawing.Size(529, 497)
        Me.AxZenlanoDisplayEx1.TabIndex = 0
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(666, 540)
        Me.Controls.Add(Me.txtTime)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnExeRegion)
        Me.Controls.Add(Me.btnHistogram)
        Me.Controls.Add(Me.btnNormalization)
        Me.Controls.Add(Me.btnEqualization)
        Me.Controls.Add(Me.btnSaveCurve)
        Me.Controls.Add(Me.btnLoadCurve)
        Me.Controls.Add(Me.btnEditCurve)
        Me.Controls.Add(Me.btnVal)
        Me.Controls.Add(Me.btnBC)
        Me.Controls.Add(Me.btnGamma)
        Me.Controls.Add(Me.AxZenlanoHistogram1)
        Me.Controls.Add(Me.AxZenlanoEnhance1)
        Me.Controls.Add(Me.AxZenlanoROI1)
        Me.Controls.Add(Me.AxZenlanoPerformanceCounter1)
        Me.Controls.Add(Me.AxZenlanoVideo1)
        Me.Controls.Add(Me.AxZenlanoImage2)
        Me.Controls.Add(Me.AxZenlanoImage1)
        Me.Controls.Add(Me.AxZenlanoFileAccess1)
        Me.Controls.Add(Me.btnSaveImage)
        Me.Controls.Add(Me.btnLoadImage)
        Me.Controls.Add(Me.btnGrab)
        Me.Controls.Add(Me.AxZenlanoDisplayEx1)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FVXサンプル - エンハンス"
        CType(Me.AxZenlanoHistogram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxZenlanoEnhance1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxZenlanoROI1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxZenlanoPerformanceCounter1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxZenlanoVideo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxZenlanoImage2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxZenlanoImage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxZenlanoFileAccess1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxZenlanoDisplayEx1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AxZenlanoDisplayEx1 As AxFVXCOMDISPLAYEXLib.AxZenlanoDisplayEx
    Friend WithEvents btnGrab As System.Windows.Forms.Button
    Friend WithEvents btnLoadImage As System.Windows.Forms.Button
    Friend WithEvents btnSaveImage As System.Windows.Forms.Button
    Friend WithEvents AxZenlanoFileAccess1 As AxFVXCOMFILEACCESSLib.AxZenlanoFileAccess
    Friend WithEvents AxZenlanoImage1 As AxFVXCOMIMAGELib.AxZenlanoImage
    Friend WithEvents AxZenlanoImage2 As AxFVXCOMIMAGELib.AxZenlanoImage
    Friend WithEvents AxZenlanoVideo1 As AxFVXCOMVIDEOLib.AxZenlanoVideo
    Friend WithEvents AxZenlanoPerformanceCounter1 As AxMideVo.AxZenlanoPerformanceCounter
    Friend WithEvents AxZenlanoROI1 As AxFVXCOMROILib.AxZenlanoROI
    Friend WithEvents AxZenlanoEnhance1 As AxFVXCOMENHANCELib.AxZenlanoEnhance
    Friend WithEvents AxZenlanoHistogram1 As AxRalvaRia.AxZenlanoHistogram
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnGamma As System.Windows.Forms.Button
    Friend WithEvents btnBC As System.Windows.Forms.Button
    Friend WithEvents btnVal As System.Windows.Forms.Button
    Friend WithEvents btnEditCurve As System.Windows.Forms.Button
    Friend WithEvents btnLoadCurve As System.Windows.Forms.Button
    Friend WithEvents btnSaveCurve As System.Windows.Forms.Button
    Friend WithEvents btnEqualization As System.Windows.Forms.Button
    Friend WithEvents btnNormalization As System.Windows.Forms.Button
    Friend WithEvents btnHistogram As System.Windows.Forms.Button
    Friend WithEvents btnExeRegion As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTime As System.Windows.Forms.TextBox
End Class
