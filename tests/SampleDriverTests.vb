' Drives the main window as the program joins it. PAYMENTECH_HOME points at a folder made for each
' test, whose samples/bin holds a.ipt, b.ipt and c.txt.
Public Class SampleDriverTests
    Implements IDisposable

    ''' <summary>
    ''' These tests build a temporary home folder holding sample files, point PAYMENTECH_HOME at it,
    ''' and open the main window with terminal and merchant IDs filled in, because the stub Process
    ''' fails when either is empty. Each test then clicks buttons or sets controls and checks list
    ''' contents, text, enabled states or how many message boxes appeared. ClickClosingMessageBoxes
    ''' exists because a message box blocks PerformClick until someone closes it.
    ''' Exit_EndsTheProgram runs the built program as a separate process and drives it with xdotool.
    ''' Dispose closes the window and deletes the folder.
    ''' </summary>
    Private ReadOnly home As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly form As SampleDriver

    Public Sub New()
        Dim bin As String = Path.Combine(home, "samples", "bin")
        Directory.CreateDirectory(bin)
        File.WriteAllText(Path.Combine(bin, "a.ipt"), "[STX]a.ipt[ETX]")
        File.WriteAllText(Path.Combine(bin, "b.ipt"), "[STX]b.ipt[ETX]")
        File.WriteAllText(Path.Combine(bin, "c.txt"), "[STX]c.txt[ETX]")
        ' Set before the window is created, since the first test expects the file list to come
        ' from this folder's samples/bin.
        Environment.SetEnvironmentVariable("PAYMENTECH_HOME", home)
        form = New SampleDriver
        form.Show()
        form.txtTerminalID.Text = "001"
        form.txtMerchantID.Text = "700000000001"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.Delete(home, True)
    End Sub

    ' Clicks the button and closes every message box that it opens; returns how many there were.
    Private Function ClickClosingMessageBoxes(ByVal button As Button) As Integer
        Dim shown As Integer = 0
        ' A Forms timer ticks on the UI thread, and the modal message box keeps pumping messages,
        ' so ticks still fire while PerformClick is blocked. Each tick counts and closes every
        ' open form other than the test's window. Disposing the timer stops it.
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick,
                Sub()
                    ' ToArray takes a snapshot first, because closing a form changes OpenForms
                    ' during the loop.
                    For Each box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        If box IsNot form Then
                            shown += 1
                            box.Close()
                        End If
                    Next
                End Sub
            timer.Start()
            button.PerformClick()
        End Using
        Return shown
    End Function

    <Fact>
    Public Sub Start_ListsTheIptFilesAndFillsTheLists()
        ' Right keeps the last six characters, so a full path ending in "\a.ipt" becomes "\a.ipt".
        ' Sorting removes any dependence on directory order, and c.txt must not appear.
        Dim files = form.cmbFiles.Items.Cast(Of String)().Select(Function(f) Right(f, 6)).OrderBy(Function(f) f)
        Assert.Equal({"\a.ipt", "\b.ipt"}, files)
        Assert.Equal(0, form.cmbFiles.SelectedIndex)
        Assert.Equal({"Stateless", "Statefull"}, form.cmbTransactionType.Items.Cast(Of Object)().Select(AddressOf form.cmbTransactionType.GetItemText))
        Assert.Equal({"Default", "HCS", "TCS", "SLM"}, form.cmbMethod.Items.Cast(Of Object)().Select(AddressOf form.cmbMethod.GetItemText))
    End Sub

    <Fact>
    Public Sub LoadTransaction_ShowsTheSelectedFile()
        form.cmdEdit.PerformClick()
        ' Right(..., 5) turns a path ending in "\a.ipt" into "a.ipt", which matches the file body
        ' written in the constructor.
        Assert.Equal("[STX]" & Right(form.cmbFiles.Text, 5) & "[ETX]", form.txtInput.Text)
    End Sub

    <Fact>
    Public Sub LoadTransaction_MissingFileShowsMessageAndSelectsFirstFile()
        form.cmbFiles.Text = Path.Combine(home, "missing.ipt")
        Assert.Equal(1, ClickClosingMessageBoxes(form.cmdEdit))
        Assert.Equal(0, form.cmbFiles.SelectedIndex)

        ' No sample files: the list is empty.
        form.cmbFiles.Items.Clear()
        Assert.Equal(1, ClickClosingMessageBoxes(form.cmdEdit))
    End Sub

    <Fact>
    Public Sub RunTest_ShowsTheReplyWithItsTags()
        ' The stub host echoes the bytes, so the output equals the input after the tags are
        ' encoded and decoded again.
        form.txtInput.Text = "[STX]AB[FS]C[ETX][NUL]"
        form.cmdTest.PerformClick()
        Assert.Equal("[STX]AB[FS]C[ETX][NUL]", form.txtOutput.Text)
    End Sub

    <Fact>
    Public Sub RunTest_SlmEndsWithCarriageReturnAndUnknownTagIsNul()
        form.cmbMethod.Text = "SLM"
        form.txtInput.Text = "[STX]A[XYZ][ETX]"
        form.cmdTest.PerformClick()
        ' The unknown tag [XYZ] comes back as [NUL], and SLM adds a trailing carriage return.
        Assert.Equal("[STX]A[NUL][ETX]" & vbCr, form.txtOutput.Text)
    End Sub

    <Fact>
    Public Sub RunTest_ErrorsShowMessageAndLeaveOutputEmpty()
        form.txtOutput.Text = "old"
        ' The input is left as the window opened it, and the click must show one message and clear
        ' the stale output.
        Assert.Equal(1, ClickClosingMessageBoxes(form.cmdTest))
        Assert.Equal("", form.txtOutput.Text)

        form.txtInput.Text = "[STX]A[ETX]"
        ' An empty merchant ID makes the stub Process return Error, which should again give one
        ' message and empty output.
        form.txtMerchantID.Text = ""
        Assert.Equal(1, ClickClosingMessageBoxes(form.cmdTest))
        Assert.Equal("", form.txtOutput.Text)
    End Sub

    <Fact>
    Public Sub UseConfig_EnablesUserNameAndPasswordOnlyWhenUnchecked()
        form.chkUseConfig.CheckState = CheckState.Unchecked
        Assert.True(form.txtUsername.Enabled AndAlso form.txtPassword.Enabled)
        form.chkUseConfig.CheckState = CheckState.Checked
        Assert.False(form.txtUsername.Enabled OrElse form.txtPassword.Enabled)
    End Sub

    <Fact>
    Public Sub Method_SlmDisablesTransactionTypeAndFirstInBatch()
        form.cmbMethod.Text = "SLM"
        Assert.False(form.cmbTransactionType.Enabled OrElse form.chkFirstInBatch.Enabled)
        form.cmbMethod.Text = "HCS"
        Assert.True(form.cmbTransactionType.Enabled AndAlso form.chkFirstInBatch.Enabled)
    End Sub

    ' Exit calls End, so the built program runs in a process of its own and xdotool clicks Exit.
    ' The test's own window, of the same title, is hidden so that the search cannot find it.
    <Fact>
    Public Sub Exit_EndsTheProgram()
        form.Hide()
        ' The assembly path is quoted so a path containing spaces reaches mono as a single
        ' argument.
        Dim program As Process = Process.Start("mono", """" & GetType(SampleDriver).Assembly.Location & """")
        Try
            ' --sync waits until the window appears, and the first output line is its window id.
            Dim window As String = Xdotool("search --sync --onlyvisible --name ""NetConnect SDK VB Sample""").Split(vbLf(0))(0)
            Xdotool("mousemove --window " & window & " 640 20 click 1")
            Assert.True(program.WaitForExit(30000))
            Assert.Equal(0, program.ExitCode)
        Finally
            ' A process still running after a failed assertion is killed so it does not outlive
            ' the test.
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub

    Private Function Xdotool(ByVal arguments As String) As String
        ' The timeout command limits each xdotool call to 30 seconds, so a search that never
        ' matches cannot hang the test.
        Dim info As New ProcessStartInfo("timeout", "30 xdotool " & arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using tool As Process = Process.Start(info)
            Dim output As String = tool.StandardOutput.ReadToEnd()
            tool.WaitForExit()
            Return output
        End Using
    End Function
End Class
