Imports System.IO

''' <summary>
''' Starts frmMain as the program does (its default instance, which My.Application shows and the
''' dialogs use), in a folder of its own for the files a test makes.
''' </summary>
Public MustInherit Class MainFormTest
    Protected frm As frmMain
    Protected folder As String

    <SetUp>
    Public Sub MakeFolder()
        folder = Path.Combine(Path.GetTempPath(), "enhance-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
    End Sub

    <TearDown>
    Public Sub CloseMain()
        If frm IsNot Nothing AndAlso Not frm.IsDisposed Then frm.Close()
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>Accepts the licence, then answers the video configuration dialog and what follows.</summary>
    Protected Sub Start(ByVal ParamArray answers() As Action(Of Form))
        frm = Global.Enhance.My.MyProject.Forms.frmMain
        Dialogs.Run(Sub() frm.Show(), {Dialogs.Click("はい")}.Concat(answers).ToArray())
    End Sub

    Protected Sub StartWithFiles()
        Start(Dialogs.Click("キャンセル"))
    End Sub

    Protected Sub StartWithCamera()
        Dim conf = Path.Combine(folder, "video.conf")
        File.WriteAllText(conf, "")
        Start(Dialogs.Type(conf))
    End Sub

    Protected Sub Load(ByVal file As String, ByVal ParamArray answers() As Action(Of Form))
        Dialogs.Run(Sub() frm.btnLoadImage.PerformClick(), {Dialogs.ChooseFile(file)}.Concat(answers).ToArray())
    End Sub

    ''' <summary>Starts with files only and loads an 8-bit gray image of these levels, row by row.</summary>
    Protected Sub StartWith(ByVal width As Integer, ByVal ParamArray levels() As Byte)
        StartWithFiles()
        Load(Bmp("image.bmp", width, levels.Length \ width, 8, Function(x, y, c) levels(y * width + x)))
    End Sub

    ''' <summary>Writes an uncompressed bottom-up BMP of 8 or 24 bits and returns its path.</summary>
    Protected Function Bmp(ByVal name As String, ByVal width As Integer, ByVal height As Integer, ByVal bits As Integer, ByVal level As Func(Of Integer, Integer, Integer, Byte)) As String
        Dim stride = (width * bits \ 8 + 3) And Not 3
        Dim palette = If(bits = 8, 1024, 0)
        Dim data(54 + palette + stride * height - 1) As Byte
        data(0) = AscW("B"c)
        data(1) = AscW("M"c)
        BitConverter.GetBytes(data.Length).CopyTo(data, 2)
        BitConverter.GetBytes(54 + palette).CopyTo(data, 10)
        BitConverter.GetBytes(40).CopyTo(data, 14)
        BitConverter.GetBytes(width).CopyTo(data, 18)
        BitConverter.GetBytes(height).CopyTo(data, 22)
        data(26) = 1
        data(28) = CByte(bits)
        For i = 0 To palette - 1
            data(54 + i) = CByte(If(i Mod 4 = 3, 0, i \ 4))
        Next
        For y = 0 To height - 1
            For x = 0 To width - 1
                For c = 0 To bits \ 8 - 1
                    data(54 + palette + (height - 1 - y) * stride + x * bits \ 8 + c) = level(x, y, c)
                Next
            Next
        Next
        Dim file = Path.Combine(folder, name)
        IO.File.WriteAllBytes(file, data)
        Return file
    End Function

    Protected ReadOnly Property Image1 As Byte()
        Get
            Return frm.AxZenlanoImage1.Pixels
        End Get
    End Property

    ''' <summary>The gray levels of the first row that the display shows.</summary>
    Protected Function Shown(ByVal count As Integer) As Byte()
        Return Enumerable.Range(0, count).Select(Function(x) frm.AxZenlanoDisplayEx1.Picture.GetPixel(x, 0).B).ToArray()
    End Function
End Class
