Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives Form1 as a person does: its buttons, its list and the real OpenFileDialog, with the
' TagLib.dll stand-in from stubs/ on LD_LIBRARY_PATH.
Public Class Form1Tests
    Implements IDisposable

    ' The boxes beside their labels, in the order of the list's columns (标题 … 备注).
    Private Shared ReadOnly Boxes As String() = {"TextBox1", "TextBox2", "TextBox3", "TextBox6", "TextBox4", "TextBox5", "TextBox7", "TextBox8", "TextBox10", "TextBox9", "TextBox11"}
    Private Shared ReadOnly Tags As String() = {"标题 Title", "艺术家", "专辑", "2001", "7", "0", "Rock", "表演者", "歌词", "版权", "备注"}
    Private Shared ReadOnly NoTags As String() = {"", "", "", "", "", "3", "", "", "", "", ""}

    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly form As New TagLib_demo.Form1()

    Public Sub New()
        Directory.CreateDirectory(folder)
        form.Show()
        ' Handles pending window messages so the labels the form set on startup are in place
        ' before any assertion reads them.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' xUnit builds a new instance for each test and disposes it afterwards, so every test gets its
    ''' own form and its own random temp folder, and the folder is deleted recursively along with
    ''' any files the test made.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.Delete(folder, True)
    End Sub

    Private Function Ctl(name As String) As Control
        ' Searches nested containers too. If nothing has that name, indexing the empty result
        ' throws, so a misspelt name fails the test.
        Return form.Controls.Find(name, True)(0)
    End Function

    Private Sub Press(name As String)
        ' Declared as Object so the call is late-bound and works on any control that has a
        ' PerformClick method, not only on Button.
        Dim button As Object = Ctl(name)
        button.PerformClick()
    End Sub

    ' Answers the modal dialog: the names typed quoted into "File name", then its Open button.
    Private Sub OpenFiles(ParamArray names As String())
        ' Press("Open") below does not return until the modal dialog closes. The dialog's modal
        ' loop still dispatches this timer's ticks, and the tick handler is what fills in the
        ' dialog and closes it.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                ' Any open form other than the main one is taken to be the dialog, which relies on
                ' no other form being open and on tests not running in parallel. Until the dialog
                ' appears, the tick returns and polls again after 100 ms.
                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form)
                If dialog Is Nothing Then Return
                ' Stopped before the dialog is filled so the dialog is answered only once.
                timer.Stop()
                Dim controls = dialog.Controls.Cast(Of Control)()
                ' The editable combo box is the file-name field. Two files give "a" "b", quoted
                ' and space-separated, which selects both.
                controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = String.Join(" ", names.Select(Function(n) """" & n & """"))
                CType(controls.First(Function(c) c.Text = "Open"), Button).PerformClick()
            End Sub
        timer.Start()
        Press("Open")
        timer.Dispose()
    End Sub

    Private Function Row(index As Integer) As String()
        Dim item = CType(Ctl("ListView1"), ListView).Items(index)
        Return item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray()
    End Function

    Private Sub Pick(index As Integer)
        Dim list = CType(Ctl("ListView1"), ListView)
        list.Items(index).Selected = True
        ' Setting Selected does not raise Click, and OnClick is protected, so it is invoked
        ' through reflection. This raises the Click event the form handles with the row already
        ' selected.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, {EventArgs.Empty})
    End Sub

    ' Types the values into the boxes, in column order, and presses 保存.
    Private Sub SaveTags(file As String, values As String())
        Ctl("File").Text = file
        ' Boxes has 11 names, so values needs at least 11 entries.
        For i = 0 To Boxes.Length - 1
            Ctl(Boxes(i)).Text = values(i)
        Next
        Press("Save")
    End Sub

    ' 120 silent MPEG-1 Layer III frames, 128 kbit/s at 44.1 kHz: 3 seconds.
    Private Function Mp3(name As String) As String
        ' Declares 417 bytes, all zero after the three header bytes. The same frame is written 120
        ' times.
        Dim frame(416) As Byte
        frame(0) = &HFF : frame(1) = &HFB : frame(2) = &H90
        Dim file = Path.Combine(folder, name)
        Using stream = IO.File.Create(file)
            For i = 1 To 120
                stream.Write(frame, 0, frame.Length)
            Next
        End Using
        Return file
    End Function

    ' 3 seconds of 8-bit mono PCM at 8 kHz.
    Private Function Wav(name As String) As String
        Dim file = Path.Combine(folder, name)
        Using w As New BinaryWriter(IO.File.Create(file))
            ' The RIFF size is 36 header bytes plus 24000 data bytes, and 24000 is 8000 samples/s
            ' × 3 s × 1 byte.
            w.Write("RIFF".ToCharArray()) : w.Write(36 + 24000) : w.Write("WAVEfmt ".ToCharArray())
            ' The fmt chunk in order: size 16, PCM format 1, 1 channel, 8000 Hz, byte rate 8000,
            ' block align 1, 8 bits per sample.
            w.Write(16) : w.Write(1S) : w.Write(1S) : w.Write(8000) : w.Write(8000) : w.Write(1S) : w.Write(8S)
            w.Write("data".ToCharArray()) : w.Write(24000) : w.Write(New Byte(23999) {})
        End Using
        Return file
    End Function

    Private Shared Function Listed(values As String()) As String()
        Dim row = CType(values.Clone(), String())
        ' Whatever is typed in the sixth column, the tests expect "3" there when the file is
        ' listed, which matches the 3-second length of every generated file. NoTags shows the same
        ' "3".
        row(5) = "3"
        Return row
    End Function

    <Fact>
    Public Sub StartShowsTheLibraryStateAndVersion()
        Dim info As New ProcessStartInfo("pkg-config", "--modversion taglib") With {.RedirectStandardOutput = True, .UseShellExecute = False}
        Dim version = Process.Start(info).StandardOutput.ReadToEnd().Trim().Split("."c)
        Assert.Equal("初始化成功！", Ctl("Label13").Text)
        ' Only the major and minor parts of pkg-config's version are compared, so x.y.z must show
        ' as 版本:x.y.
        Assert.Equal("版本:" & version(0) & "." & version(1), Ctl("Label14").Text)
    End Sub

    ' An untagged MP3 then one tagged through ID3v2, both opened in that order.
    Private Function OpenUntaggedAndTagged() As String()
        Dim files = {Mp3("untagged.mp3"), Mp3("tagged.mp3")}
        ' Chosen before saving so the second file's tag is written as ID3v2.
        Press("id3v2")
        SaveTags(files(1), Tags)
        OpenFiles(files)
        Return files
    End Function

    <Fact>
    Public Sub OpenListsEachFileInTheOrderChosen()
        OpenUntaggedAndTagged()
        Assert.Equal(2, CType(Ctl("ListView1"), ListView).Items.Count)
        Assert.Equal(NoTags, Row(0))
        Assert.Equal(Listed(Tags), Row(1))
    End Sub

    <Fact>
    Public Sub PickingARowFillsTheFileAndTheBoxes()
        Dim files = OpenUntaggedAndTagged()
        Pick(1)
        Assert.Equal(files(1), Ctl("File").Text)
        Assert.Equal(Listed(Tags), Boxes.Select(Function(b) Ctl(b).Text))
        Pick(0)
        Assert.Equal(files(0), Ctl("File").Text)
        Assert.Equal(NoTags, Boxes.Select(Function(b) Ctl(b).Text))
    End Sub

    <Fact>
    Public Sub SaveWritesTheBoxesOrReportsFailure()
        ' Saving with no file entered must report failure.
        Press("Save")
        Assert.Equal("保存失败！", Ctl("Label15").Text)

        Dim file = Mp3("a.mp3")
        Press("id3v2")
        OpenFiles(file)
        Pick(0)
        SaveTags(file, Tags)
        Assert.Equal("保存成功！", Ctl("Label15").Text)
        ' Reopening reads the tag back from disk, so a save that only changed the form would fail
        ' here.
        OpenFiles(file)
        Assert.Equal(Listed(Tags), Row(0))

        SaveTags(Path.Combine(folder, "missing.mp3"), Tags)
        Assert.Equal("保存失败！", Ctl("Label15").Text)
    End Sub

    <Fact>
    Public Sub Id3ChoiceSelectsTheTagOfAnMp3Only()
        Dim files = {Mp3("a.mp3"), Wav("a.wav")}
        Dim v1Tags = {"v1 title", "v1 artist", "", "1999", "1", "0", "Blues", "", "", "", "v1"}
        ' Saved before id3v2 is pressed, so this tag uses the choice the form starts with. The MP3
        ' then holds both sets of values.
        SaveTags(files(0), v1Tags)
        SaveTags(files(1), Tags)
        Press("id3v2")
        SaveTags(files(0), Tags)
        OpenFiles(files)
        Assert.Equal(Listed(Tags), Row(0))
        Assert.Equal(Listed(Tags), Row(1))

        ' With id3v1 chosen the MP3 lists the first set, while the WAV lists the same values under
        ' both choices.
        Press("id3v1")
        OpenFiles(files)
        Assert.Equal(Listed(v1Tags), Row(0))
        Assert.Equal(Listed(Tags), Row(1))
    End Sub
End Class
