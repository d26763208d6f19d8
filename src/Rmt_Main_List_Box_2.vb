Public Class Rmt_Main_List_Box_2

    Private Sub Rmt_Main_List_Box_2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CenterToScreen()

        Dim srSettings As System.IO.StreamReader
        ' The settings file must have at least four lines. Only the fourth is used, as the path of
        ' the text to show, and fewer lines make ReadAllText fail.
        srSettings = My.Computer.FileSystem.OpenTextFileReader("C:\temp\email.txt")
        Dim LineOfText1 As String
        LineOfText1 = srSettings.ReadLine()
        Dim Email As String
        Email = srSettings.ReadLine()
        Dim EmailAlternateName As String
        EmailAlternateName = srSettings.ReadLine()
        Dim TextPath As String
        TextPath = srSettings.ReadLine()
        srSettings.Close()
        ' Get contents of each file into a string in one step.
        Dim contents As String = My.Computer.FileSystem.ReadAllText(TextPath)
        TextBox1.Text = contents
        ' The clipboard is filled only after this box is dismissed.
        MsgBox(contents, vbYesNo, "title bar text")
        ' All its contents are saved to the clipboard.
        Dim SavetheText As String
        SavetheText = TextBox1.Text
        'saving string to clipboard; an empty text can't be set, so it leaves the clipboard as it was
        If SavetheText <> "" Then My.Computer.Clipboard.SetText(SavetheText)

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CheckBox1.Checked = False

        Me.Close()

    End Sub


    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged


    End Sub

    Private Sub SetupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupToolStripMenuItem.Click
        '7-18-2029==========================================================
        ' This opens the file with the program associated with .txt.
        System.Diagnostics.Process.Start("c:\temp\ok3.txt")

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        If CheckBox1.CheckState = CheckState.Checked Then
            MessageBox.Show("Checked")
            Dim TextToPost As String
            TextToPost = TextBox1.Text
            If TextToPost = "" Then
                Close()
            Else
                ' The script pastes with Ctrl+V, so the clipboard must hold the text before the
                ' script starts.
                My.Computer.Clipboard.SetText(TextToPost)
                Dim ScriptLine1 As String = "Dim oShell" & vbCrLf
                Dim ScriptLine2 As String = "Set oShell = CreateObject(""WScript.Shell"")" & vbCrLf
                ' This 4000 ms pause gives the user time to focus the target window.
                Dim ScriptLine3 As String = "WScript.Sleep 4000" & vbCrLf
                Dim ScriptLine4 As String = "oShell.sendkeys ""^v""" & vbCrLf
                Dim ScriptText As String = ScriptLine1 & ScriptLine2 & ScriptLine3 & ScriptLine4
                Dim swScript As System.IO.StreamWriter
                ' False overwrites any earlier script.
                swScript = My.Computer.FileSystem.OpenTextFileWriter("c:\temp\splice.vbs", False, System.Text.Encoding.ASCII)
                swScript.WriteLine(ScriptText)
                swScript.Close()
                Dim ScriptProcess As New System.Diagnostics.Process
                ' A .vbs path starts through its file association, so Windows Script Host runs it.
                ScriptProcess.StartInfo = New ProcessStartInfo("c:\temp\splice.vbs")
                ScriptProcess.Start()
                ' From here on, errors from the beeps, the wait and the delete are ignored.
                On Error Resume Next
                Console.Beep(4000, 500)
                Console.Beep(3000, 10)
                ' The script is deleted only once it has run.
                ScriptProcess.WaitForExit()
                If My.Computer.FileSystem.FileExists("c:\temp\splice.vbs") Then
                    My.Computer.FileSystem.DeleteFile("c:\temp\splice.vbs")
                End If
            End If
        ElseIf (CheckBox1.CheckState = CheckState.Unchecked) Then
            MessageBox.Show("Unchecked<-----------------------------")
        End If

    End Sub
End Class
