Imports System.Drawing
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the real Form1 through its buttons; under Mono its file dialogs and message box are
' forms of their own, answered from a timer.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly Main As New Form1
    Private ReadOnly Folder As String = Directory.CreateDirectory( _
        Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Public Sub New()
        Main.OpenFileDialog1.InitialDirectory = Folder
        Main.dSaveC.InitialDirectory = Folder
        Main.dSaveRaw.InitialDirectory = Folder
        Main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Dispose()
        Directory.Delete(Folder, True)
    End Sub

    ' Clicks Button and answers each dialog that it opens with the next of Answers: True clicks
    ' the dialog's AcceptButton (Open, Save, or Yes), False its CancelButton (Cancel, or No).
    ' An answer still left while a save runs is for the message box of one click on Abort. A
    ' dialog that no answer is left for is accepted, and fails the test.
    Private Sub Click(ByVal Button As Button, ByVal ParamArray Answers() As Boolean)
        Dim Pending As New Queue(Of Boolean)(Answers)
        Dim Unexpected As Integer = 0
        Dim AbortClicked As Boolean = False
        Dim Seen As Form = Nothing
        Using Answerer As New Timer With {.Interval = 50}
            AddHandler Answerer.Tick, _
                Sub()
                    Dim Dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot Main)
                    If Dialog IsNot Nothing AndAlso Dialog Is Seen Then
                        ' Answered a tick after it was first seen: a dialog clicked earlier hangs.
                        If Pending.Count = 0 Then Unexpected += 1
                        If Pending.Count = 0 OrElse Pending.Dequeue() Then Dialog.AcceptButton.PerformClick() Else Dialog.CancelButton.PerformClick()
                        Dialog = Nothing
                    ElseIf Dialog Is Nothing AndAlso Main.btAbort.Visible AndAlso Not AbortClicked AndAlso Pending.Count > 0 Then
                        ' Posted, as the timer does not tick again until this handler returns.
                        AbortClicked = True
                        Main.BeginInvoke(New MethodInvoker(AddressOf Main.btAbort.PerformClick))
                    End If
                    Seen = Dialog
                End Sub
            Answerer.Start()
            Button.PerformClick()
        End Using
        Assert.Empty(Pending)
        Assert.Equal(0, Unexpected)
    End Sub

    ' Saves a W x H picture whose pixel (x, y) has Colour(x, y), and opens it.
    Private Sub OpenPicture(ByVal Name As String, ByVal W As Integer, ByVal H As Integer, _
                            ByVal Colour As Func(Of Integer, Integer, Color))
        Using Picture As New Bitmap(W, H)
            For y As Integer = 0 To H - 1
                For x As Integer = 0 To W - 1
                    Picture.SetPixel(x, y, Colour(x, y))
                Next
            Next
            Picture.Save(Path.Combine(Folder, Name), Imaging.ImageFormat.Png)
        End Using
        Main.OpenFileDialog1.FileName = Name
        Click(Main.btOpen, True)
    End Sub

    Private Shared Function Orange(ByVal x As Integer, ByVal y As Integer) As Color
        Return Color.FromArgb(255, 128, 64)
    End Function

    Private Function Values(ByVal Name As String) As String()
        Return Regex.Matches(File.ReadAllText(Path.Combine(Folder, Name)), "0x[0-9A-F]{4}(?=, )") _
            .Cast(Of Match)().Select(Function(m) m.Value).ToArray()
    End Function

    <Fact>
    Public Sub StartSetsTitle()
        Assert.Equal("ImageConverter 565 v1.1", Main.Text)
    End Sub

    <Fact>
    Public Sub OpenFillsFieldsCentresSmallPictureAndZoomsWideOne()
        OpenPicture("my pic.png", 40, 30, AddressOf Orange)
        Assert.Equal("my pic", Main.tbFilename.Text)
        Assert.Equal("40 x 30 pixels", Main.tbPicSize.Text)
        Assert.Equal("2,400 bytes", Main.tbConvertedSize.Text)
        Assert.Equal("my_pic", Main.tbArrayName.Text)
        Assert.True(Main.btSave.Enabled)
        Assert.Equal(PictureBoxSizeMode.CenterImage, Main.pbMain.SizeMode)
        OpenPicture("wide.png", 321, 1, AddressOf Orange)
        Assert.Equal(PictureBoxSizeMode.Zoom, Main.pbMain.SizeMode)
        ' A file that is not a picture is refused with a message, and the last picture stays.
        File.WriteAllText(Path.Combine(Folder, "notes.txt"), "not a picture")
        Main.OpenFileDialog1.FileName = "notes.txt"
        Click(Main.btOpen, True, True)
        Assert.Equal("wide", Main.tbFilename.Text)
        Assert.Equal(321, Main.pbMain.Image.Width)
    End Sub

    <Fact>
    Public Sub CancelledOpenLeavesSaveDisabled()
        Click(Main.btOpen, False)
        Assert.Equal("Please open an image...", Main.tbFilename.Text)
        Assert.False(Main.btSave.Enabled)
    End Sub

    <Fact>
    Public Sub SaveCForArduinoWritesHeaderAndPixels()
        OpenPicture("orange.png", 8, 4, AddressOf Orange)
        Click(Main.btSave, True)
        Dim Lines As String() = File.ReadAllLines(Path.Combine(Folder, "orange.c"))
        Dim Row As String = String.Concat(Enumerable.Repeat("0xFC08, ", 16))
        Assert.Equal("// Generated by  : ImageConverter 565 v1.1", Lines(0))
        Assert.Equal("// Generated from: orange.png", Lines(1))
        Assert.Equal({"// Dimensions    : 8x4 pixels", "// Size          : 64 Bytes", "", _
                      "#include <avr/pgmspace.h>", "", "prog_uint16_t orange[0x20] PROGMEM ={", _
                      Row + "  // 0x0010 (16)", Row + "  // 0x0020 (32)", "};"}, Lines.Skip(3))
        Assert.True(Main.btSave.Enabled AndAlso Main.btQuit.Visible AndAlso Not Main.btAbort.Visible)
        ' An output that cannot be opened, here a folder of that name, gives one message and no crash.
        File.Delete(Path.Combine(Folder, "orange.c"))
        Directory.CreateDirectory(Path.Combine(Folder, "orange.c"))
        Click(Main.btSave, True, True)
        Assert.True(Main.btSave.Enabled AndAlso Main.btQuit.Visible AndAlso Not Main.btAbort.Visible)
    End Sub

    <Fact>
    Public Sub SaveCForChipKitDeclaresConstArray()
        OpenPicture("orange.png", 8, 4, AddressOf Orange)
        Main.rbChipKit.Checked = True
        Click(Main.btSave, True)
        Dim Lines As String() = File.ReadAllLines(Path.Combine(Folder, "orange.c"))
        Assert.Equal("const unsigned short orange[0x20] ={", Lines(6))
        Assert.DoesNotContain("#include <avr/pgmspace.h>", Lines)
        Assert.Equal(32, Values("orange.c").Length)
    End Sub

    <Fact>
    Public Sub SaveCWritesLastShortLine()
        OpenPicture("blue.png", 10, 10, Function(x, y) If(x = 9 And y = 9, Color.White, Color.Blue))
        Click(Main.btSave, True)
        Dim Written As String() = Values("blue.c")
        Assert.Equal(100, Written.Length)
        Assert.Equal("0xFFFF", Written.Last())
        Assert.Equal("};", File.ReadAllLines(Path.Combine(Folder, "blue.c")).Last())
    End Sub

    <Fact>
    Public Sub SaveRawWritesTwoBytesAPixelHighByteFirst()
        OpenPicture("ramp.png", 256, 1, Function(x, y) Color.FromArgb(x, x, x))
        Main.rbRaw.Checked = True
        ' An output that cannot be opened, here a folder of that name, gives one message and no crash.
        Directory.CreateDirectory(Path.Combine(Folder, "ramp.raw"))
        Click(Main.btSave, True, True)
        Assert.True(Main.btSave.Enabled AndAlso Main.btQuit.Visible AndAlso Not Main.btAbort.Visible)
        Directory.Delete(Path.Combine(Folder, "ramp.raw"))
        Click(Main.btSave, True)
        Dim Expected As New List(Of Byte)
        For v As Integer = 0 To 255
            Dim Pixel As Integer = ((v And &HF8) << 8) + ((v And &HFC) << 3) + ((v And &HF8) >> 3)
            Expected.Add(CByte(Pixel >> 8))
            Expected.Add(CByte(Pixel And 255))
        Next
        Assert.Equal(Expected, File.ReadAllBytes(Path.Combine(Folder, "ramp.raw")))
    End Sub

    <Fact>
    Public Sub RawGreysArrayNameAndBoardAndCEnablesThem()
        Main.rbRaw.Checked = True
        Assert.False(Main.tbArrayName.Enabled Or Main.rbArduino.Enabled Or Main.rbChipKit.Enabled)
        Assert.Equal(SystemColors.ControlDark, Main.lbTargetBoard.ForeColor)
        Main.rbC.Checked = True
        Assert.True(Main.tbArrayName.Enabled And Main.rbArduino.Enabled And Main.rbChipKit.Enabled)
        Assert.Equal(SystemColors.ControlText, Main.lbArrayName.ForeColor)
    End Sub

    <Fact>
    Public Sub ArrayNameSpacesBecomeUnderscoresOnLeave()
        Main.tbArrayName.Focus()
        Main.tbArrayName.Text = "my pic 2"
        Main.rbC.Focus()
        Application.DoEvents()
        Assert.Equal("my_pic_2", Main.tbArrayName.Text)
    End Sub

    <Fact>
    Public Sub AbortAnsweredNoFinishesAndYesDeletesTheCFile()
        OpenPicture("orange.png", 16, 16, AddressOf Orange)
        Click(Main.btSave, True, False)
        Assert.Equal(256, Values("orange.c").Length)
        File.Delete(Path.Combine(Folder, "orange.c"))
        Click(Main.btSave, True, True)
        Assert.False(File.Exists(Path.Combine(Folder, "orange.c")))
    End Sub

    <Fact>
    Public Sub AbortAnsweredYesDeletesTheRawFile()
        OpenPicture("orange.png", 16, 16, AddressOf Orange)
        Main.rbRaw.Checked = True
        Click(Main.btSave, True, True)
        Assert.False(File.Exists(Path.Combine(Folder, "orange.raw")))
    End Sub

    <Fact>
    Public Sub QuitClosesTheForm()
        Main.btQuit.PerformClick()
        Assert.DoesNotContain(Main, Application.OpenForms.Cast(Of Form)())
    End Sub
End Class
