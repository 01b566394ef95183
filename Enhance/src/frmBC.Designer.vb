<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBC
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.trbBrightness = New System.Windows.Forms.TrackBar()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lblBrightness = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.trbContrast = New System.Windows.Forms.TrackBar()
        Me.lblContrast = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.trbBrightness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbContrast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'trbBrightness
        '
        Me.trbBrightness.Location = New System.Drawing.Point(71, 26)
        Me.trbBrightness.Maximum = 127
        Me.trbBrightness.Minimum = -127
        Me.trbBrightness.Name = "trbBrightness"
        Me.trbBrightness.Size = New System.Drawing.Size(458, 45)
        Me.trbBrightness.TabIndex = 11
        Me.trbBrightness.TickFrequency = 16
        Me.trbBrightness.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(470, 125)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 32)
        Me.btnOK.TabIndex = 10
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lblBrightness
        '
        Me.lblBrightness.AutoSize = True
        Me.lblBrightness.Location = New System.Drawing.Point(535, 45)
        Me.lblBrightness.Name = "lblBrightness"
        Me.lblBrightness.Size = New System.Drawing.Size(11, 12)
        Me.lblBrightness.TabIndex = 9
        Me.lblBrightness.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(506, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "127"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(69, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "-127"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(33, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "明るさ"
        '
        'trbContrast
        '
        Me.trbContrast.Location = New System.Drawing.Point(71, 77)
        Me.trbContrast.Maximum = 127
        Me.trbContrast.Minimum = -127
        Me.trbContrast.Name = "trbContrast"
        Me.trbContrast.Size = New System.Drawing.Size(458, 45)
        Me.trbContrast.TabIndex = 14
        Me.trbContrast.TickFrequency = 16
        Me.trbContrast.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'lblContrast
        '
        Me.lblContrast.AutoSize = True
        Me.lblContrast.Location = New System.Drawing.Point(535, 96)
        Me.lblContrast.Name = "lblContrast"
        Me.lblContrast.Size = New System.Drawing.Size(11, 12)
        Me.lblContrast.TabIndex = 13
        Me.lblContrast.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 12)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "コントラスト"
        '
        'frmBC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(578, 164)
        Me.Controls.Add(Me.trbContrast)
        Me.Controls.Add(Me.lblContrast)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.trbBrightness)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblBrightness)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmBC"
        Me.Text = "明るさ/コントラスト"
        CType(Me.trbBrightness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbContrast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents trbBrightness As System.Windows.Forms.TrackBar
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblBrightness As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents trbContrast As System.Windows.Forms.TrackBar
    Friend WithEvents lblContrast As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
