' Runs each job of the form in a working folder of its own, where Mono (MONO_IOMAP=all) finds the
' program's C:\temp\... files as C:/temp/... and c:\temp\... as c:/temp/...
Public Class FormTests
    Implements IDisposable

    Const PostText As String = "Text to post" & vbLf & "second line"
    Const Marker As String = "held before"

    ' Closes every open form but the program's own, which dismisses its message boxes.
    Private ReadOnly Closer As New Timer With {.Interval = 300, .Enabled = True}
    Private BoxesClosed As Integer

    Public Sub New()
        AddHandler Closer.Tick, Sub()
                                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) Not TypeOf f Is Rmt_Main_List_Box_2).ToList()
                                        box.Close()
                                        BoxesClosed += 1
                                    Next
                                End Sub
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Closer.Dispose()
        For Each form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
    End Sub

    ' Makes a new working folder holding the settings lines in C:/temp/email.txt, the text in C:/temp/post.txt and a c:/temp folder.
    Private Shared Sub EnterFolder(ParamArray settingsLines() As String)
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(folder, "c:", "temp"))
        Directory.CreateDirectory(Path.Combine(folder, "C:", "temp"))
        Environment.CurrentDirectory = folder
        File.WriteAllLines("C:/temp/email.txt", settingsLines)
        File.WriteAllText("C:/temp/post.txt", PostText)
    End Sub

    Private Function ShowLoadedForm() As Rmt_Main_List_Box_2
        EnterFolder("settings", "", "", "C:\temp\post.txt")
        Dim form As New Rmt_Main_List_Box_2
        form.Show()
        Return form
    End Function

    ' Shows the form and returns what its Load threw: Mono hands that to Application.ThreadException, not out of Show.
    Private Shared Function LoadFailureOf(form As Rmt_Main_List_Box_2) As Exception
        Dim failure As Exception = Nothing
        Dim catcher As Threading.ThreadExceptionEventHandler = Sub(sender, e) failure = e.Exception
        AddHandler Application.ThreadException, catcher
        form.Show()
        RemoveHandler Application.ThreadException, catcher
        Return failure
    End Function

    <Fact>
    Public Sub StartOpensTheFormAndLoadsItUntilCloseEndsTheProgram()
        EnterFolder("settings", "", "", "C:\temp\post.txt")
        Dim opened As Rmt_Main_List_Box_2 = Nothing
        AddHandler Closer.Tick, Sub()
                                    opened = Application.OpenForms.OfType(Of Rmt_Main_List_Box_2)().FirstOrDefault()
                                    If opened IsNot Nothing AndAlso opened.TextBox1.Text = PostText Then opened.Button1.PerformClick()
                                End Sub
        List_Box_1.My.MyApplication.Main(New String() {})
        Assert.True(opened.IsDisposed)
        Assert.Equal(PostText, opened.TextBox1.Text)
        ' Centred: the margins left and right of the window differ by no more than a pixel.
        Assert.InRange(Screen.PrimaryScreen.WorkingArea.Width - opened.Width - 2 * opened.Left, -1, 1)
    End Sub

    <Fact>
    Public Sub LoadShowsTheTextAndPutsItOnTheClipboardAfterTheBox()
        Dim form = ShowLoadedForm()
        Assert.Equal(PostText, form.TextBox1.Text)
        Assert.Equal(1, BoxesClosed)
        Assert.Equal(PostText, Clipboard.GetText())
        ' An empty text loads too, and leaves the clipboard as it was.
        File.WriteAllText("C:/temp/post.txt", "")
        Clipboard.SetText(Marker)
        Dim emptyForm As New Rmt_Main_List_Box_2
        Assert.Null(LoadFailureOf(emptyForm))
        Assert.Equal("", emptyForm.TextBox1.Text)
        Assert.Equal(2, BoxesClosed)
        Assert.Equal(Marker, Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub LoadWithFewerThanFourSettingsLinesFailsBeforeTheClipboard()
        EnterFolder("settings", "", "")
        Clipboard.SetText(Marker)
        Assert.IsType(Of ArgumentNullException)(LoadFailureOf(New Rmt_Main_List_Box_2))
        Assert.Equal(0, BoxesClosed)
        Assert.Equal(Marker, Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub CloseUnticksReadyAndClosesTheWindow()
        Dim form = ShowLoadedForm()
        form.CheckBox1.Checked = True
        form.Button1.PerformClick()
        Assert.False(form.CheckBox1.Checked)
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub AutoPostUnreadyOnlyShowsOneBox()
        Dim form = ShowLoadedForm()
        Clipboard.SetText(Marker)
        form.Button2.PerformClick()
        Assert.Equal(2, BoxesClosed)
        Assert.True(form.Visible)
        Assert.Equal(Marker, Clipboard.GetText())
        Assert.False(File.Exists("c:/temp/splice.vbs"))
    End Sub

    <Fact>
    Public Sub AutoPostReadyWithEmptyTextClosesTheWindow()
        Dim form = ShowLoadedForm()
        form.TextBox1.Text = ""
        form.CheckBox1.Checked = True
        form.Button2.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub AutoPostReadyWritesThePasteScriptBeforeItsLaunch()
        Dim form = ShowLoadedForm()
        form.TextBox1.Text = "posted text"
        form.CheckBox1.Checked = True
        Assert.Throws(Of Win32Exception)(Sub() form.Button2.PerformClick())
        Assert.Equal("posted text", Clipboard.GetText())
        Assert.Equal({"Dim oShell", "Set oShell = CreateObject(""WScript.Shell"")", "WScript.Sleep 4000", "oShell.sendkeys ""^v""", ""},
                     File.ReadAllLines("c:/temp/splice.vbs"))
    End Sub
End Class
