''' <summary>
''' Job 7, Run: the executable-size check ends the process, so each way to run goes in a runner of its own.
''' </summary>
Public Class RunGuardTests
    ''' <summary>
    ''' Each InlineData names one child test, so the size check runs twice, each time in a runner
    ''' process of its own.
    ''' </summary>
    <Theory, InlineData(NameOf(Child_RunsTheSelectedItem)), InlineData(NameOf(Child_DoubleClickRunsTheItem))>
    Public Sub Run_TheSizeCheckOffersThePurchaseAndEndsTheProgram(child_test As String)
        Dim runner As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "xunit.console.exe")
        ' Runs the xunit console runner under mono on this same assembly, limited by -method to
        ' the one child test, with its output redirected for reading.
        Dim child As Process = Process.Start(New ProcessStartInfo("mono", """" & runner & """ """ & GetType(RunGuardTests).Assembly.Location & """ -noshadow -method RunGuardTests." & child_test) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' The output is read to its end before waiting, so the child cannot block on a full pipe.
        Dim output As String = child.StandardOutput.ReadToEnd()
        Assert.True(child.WaitForExit(60000))
        ' The run ended inside the test: the runner never got to its summary.
        Assert.DoesNotContain("Total:", output)
        Dim launched As String = File.ReadAllText(Path.Combine(Path.GetTempPath(), "ara-tests-" & child.Id, "launched.log"))
        Assert.Contains("source=bpiao", launched)
    End Sub

    ''' <summary>
    ''' Drops a fresh file onto the list, queues Yes for the next dialog, then runs the given action
    ''' on the program's thread.
    ''' </summary>
    Private Shared Sub RunDropped(run As Action)
        Ui.Run(Sub()
                   Dim f As String = Path.Combine(Ui.Scratch, "run.txt")
                   File.WriteAllText(f, "x")
                   Ui.Raise(Ui.MainForm.tlv, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {f}), 0, 0, 0, DragDropEffects.All, DragDropEffects.All))
                   Ui.Reply(Ui.Press(DialogResult.Yes))
                   run()
               End Sub)
    End Sub

    <Fact, Trait("Child", "run")>
    Public Sub Child_RunsTheSelectedItem()
        RunDropped(Sub() Ui.Click(Ui.MainForm.lRun))
    End Sub

    <Fact, Trait("Child", "run")>
    Public Sub Child_DoubleClickRunsTheItem()
        RunDropped(Sub() Ui.Raise(Ui.MainForm.tlv, "OnDoubleClick", EventArgs.Empty))
    End Sub
End Class
