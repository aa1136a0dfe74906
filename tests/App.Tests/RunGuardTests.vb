''' <summary>
''' Job 7, Run: the executable-size check ends the process, so it runs in a runner of its own.
''' </summary>
Public Class RunGuardTests
    <Fact>
    Public Sub Run_TheSizeCheckOffersThePurchaseAndEndsTheProgram()
        Dim runner As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "xunit.console.exe")
        Dim child As Process = Process.Start(New ProcessStartInfo("mono", """" & runner & """ """ & GetType(RunGuardTests).Assembly.Location & """ -noshadow -trait Child=run") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output As String = child.StandardOutput.ReadToEnd()
        Assert.True(child.WaitForExit(60000))
        ' The run ended inside the test: the runner never got to its summary.
        Assert.DoesNotContain("Total:", output)
        Dim launched As String = File.ReadAllText(Path.Combine(Path.GetTempPath(), "ara-tests-" & child.Id, "launched.log"))
        Assert.Contains("source=bpiao", launched)
    End Sub

    <Fact, Trait("Child", "run")>
    Public Sub Child_RunsTheSelectedItem()
        Ui.Run(Sub()
                   Dim f As String = Path.Combine(Ui.Scratch, "run.txt")
                   File.WriteAllText(f, "x")
                   Ui.Raise(Ui.MainForm.tlv, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {f}), 0, 0, 0, DragDropEffects.All, DragDropEffects.All))
                   Ui.Reply(Ui.Press(DialogResult.Yes))
                   Ui.Click(Ui.MainForm.lRun)
               End Sub)
    End Sub
End Class
