Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives Form1 end to end on real temporary files: RunJob creates the files, fills the fragment
''' boxes and clicks the button while a timer answers the modal dialogs, then Names lists what
''' remains for the assertions. Each test instance gets its own folder under root, which Dispose
''' removes. Parallel runs are turned off for the assembly because the timer scans the process-wide
''' Application.OpenForms.
''' </summary>
Public Class RenameTests
    Implements IDisposable

    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    ''' <summary>
    ''' Makes the folder with empty files, fills the text boxes, ticks the box if asked and clicks "Vai!" on a
    ''' shown Form1. A timer answers the folder dialog (OK on the folder, or Cancel) and closes the message
    ''' box, whose text it returns (Nothing when no message is shown).
    ''' </summary>
    Private Function RunJob(folder As String, files As String(), tick As Boolean, accept As Boolean, ParamArray fragments As String()) As String
        Directory.CreateDirectory(folder)
        For Each name In files
            File.WriteAllText(Path.Combine(folder, name), "")
        Next
        Dim message As String = Nothing
        Using form As New Form1()
            form.Show()
            For i = 0 To fragments.Length - 1
                form.Controls("TextBox" & (i + 1)).Text = fragments(i)
            Next
            form.CheckBox1.Checked = tick
            form.FolderBrowserDialog1.SelectedPath = folder
            ' Button1.PerformClick blocks inside modal dialogs, whose message loops still fire
            ' this timer. Each tick handles at most one dialog, so a folder dialog followed by a
            ' message box takes two ticks.
            Dim timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each dialog As Form In Application.OpenForms
                                           If dialog Is form Then Continue For
                                           ' Mono's message box keeps its text in this field.
                                           Dim text = dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                           If text IsNot Nothing Then message = CStr(text.GetValue(dialog))
                                           ' A message box is always accepted, so only the folder
                                           ' dialog can be cancelled; that is how the cancel test
                                           ' gets Nothing back.
                                           If accept OrElse text IsNot Nothing Then
                                               dialog.AcceptButton.PerformClick()
                                           Else
                                               dialog.CancelButton.PerformClick()
                                           End If
                                           Exit For
                                       Next
                                   End Sub
            timer.Start()
            form.Button1.PerformClick()
            timer.Stop()
        End Using
        Return message
    End Function

    Private Function Names(folder As String) As String()
        ' Ordinal order fixes the order of the expected arrays: a leading space sorts before ".",
        ' which sorts before letters.
        Return Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n, StringComparer.Ordinal).ToArray()
    End Function

    <Fact>
    Public Sub VaiRenamesFilesDirectlyInChosenFolder()
        Dim docs = Path.Combine(root, "docs")
        Directory.CreateDirectory(Path.Combine(docs, "sub"))
        File.WriteAllText(Path.Combine(docs, "sub", "a b.txt"), "")

        ' The fragments go to TextBox1 to TextBox6. "x by.txt" ends as ".txt" only because " b" is
        ' removed before "xy" is looked for. keep.txt matches nothing, so four files change, and
        ' the copy in sub stays untouched.
        Dim message = RunJob(docs, {" Copy of song.mp3", "a b.txt", "keep.txt", "docs report.txt", "x by.txt"}, True, True,
                             " b", "Copy of", "docs", "", "", "xy")

        Assert.Equal({" song.mp3", ".txt", "a.txt", "keep.txt", "report.txt"}, Names(docs))
        Assert.Equal({"a b.txt"}, Names(Path.Combine(docs, "sub")))
        Assert.EndsWith(" 4 file rinominati!", message)
    End Sub

    <Fact>
    Public Sub ExistingTargetLeavesThatFileAndOthersGoOn()
        ' "x a.txt" would become "x.txt", which already exists, so it is left as is, while "y
        ' a.txt" still becomes "y.txt".
        Dim message = RunJob(root, {"x a.txt", "x.txt", "y a.txt"}, False, True, " a")

        Assert.Equal({"x a.txt", "x.txt", "y.txt"}, Names(root))
        Assert.EndsWith(" 1 file rinominati!", message)
    End Sub

    <Fact>
    Public Sub CancelRenamesNothingAndShowsNoMessage()
        Dim message = RunJob(root, {"a b.txt"}, False, False, " b")

        Assert.Equal({"a b.txt"}, Names(root))
        Assert.Null(message)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(root, True)
    End Sub

End Class
