' Windows Forms under Mono is not safe on two threads at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own empty temp folder, because xUnit builds a new instance of the class
    ''' for every test and calls Dispose after it.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
    ''' <summary>
    ''' The form is shown so that it is one of the open forms, and ClickAndAnswer can skip it when
    ''' it looks for the dialog.
    ''' </summary>
    Private ReadOnly form As New program_do_pisania_słów.Form1()

    Public Sub New()
        Directory.CreateDirectory(dir)
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        ' Recursive delete also removes the files that the test wrote.
        Directory.Delete(dir, True)
    End Sub

    ' Clicks the item while a timer, ticking inside the modal dialog's loop, accepts or cancels the dialog.
    Private Sub ClickAndAnswer(item As ToolStripMenuItem, accept As Boolean)
        ' A Windows Forms timer ticks on the UI thread, so it can act while the click is still
        ' waiting on the dialog.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    ' The dialog is taken to be the first open form, other than the form under
                    ' test, that has an accept button.
                    If f IsNot form AndAlso f.AcceptButton IsNot Nothing Then
                        ' Stopped first so that a later tick cannot answer a second dialog.
                        timer.Stop()
                        If accept Then f.AcceptButton.PerformClick() Else f.CancelButton.PerformClick()
                        Return
                    End If
                Next
            End Sub
        timer.Start()
        ' Started before the click so that its ticks can reach a dialog opened by the click.
        item.PerformClick()
        timer.Dispose()
    End Sub

    <Fact>
    Public Sub SaveWritesTheTextAndOverwritesAnEarlierFile()
        Dim file As String = Path.Combine(dir, "out.txt")
        form.SaveFileDialog1.FileName = file
        ' The timer answers only one dialog, so an overwrite confirmation on the second save would
        ' be left open.
        form.SaveFileDialog1.OverwritePrompt = False
        form.RichTextBox1.Text = "pierwsza linia" & vbLf & "druga linia"
        ClickAndAnswer(form.TxtToolStripMenuItem, True)
        Assert.Equal("pierwsza linia" & vbLf & "druga linia", IO.File.ReadAllText(file))

        ' This text is shorter than the first, so appending or leftover bytes would make the check
        ' fail.
        form.RichTextBox1.Text = "nowy"
        ClickAndAnswer(form.TxtToolStripMenuItem, True)
        Assert.Equal("nowy", IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub SaveCancelledWritesNothing()
        Dim file As String = Path.Combine(dir, "out.txt")
        form.SaveFileDialog1.FileName = file
        form.RichTextBox1.Text = "tekst"
        ClickAndAnswer(form.TxtToolStripMenuItem, False)
        Assert.False(IO.File.Exists(file))
    End Sub

    <Fact>
    Public Sub LoadReplacesTheText()
        Dim file As String = Path.Combine(dir, "in.txt")
        ' Polish letters check that the text comes back after load with the same characters.
        IO.File.WriteAllText(file, "zażółć gęślą jaźń" & vbLf & "Łódź" & vbLf & "koniec")
        form.OpenFileDialog1.FileName = file
        ' Earlier text is there so that the test can tell replacing apart from appending.
        form.RichTextBox1.Text = "stary tekst"
        ClickAndAnswer(form.WczytajToolStripMenuItem, True)
        Assert.Equal("zażółć gęślą jaźń" & vbLf & "Łódź" & vbLf & "koniec", form.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub LoadCancelledKeepsTheText()
        Dim file As String = Path.Combine(dir, "in.txt")
        IO.File.WriteAllText(file, "inny")
        form.OpenFileDialog1.FileName = file
        form.RichTextBox1.Text = "stary tekst"
        ClickAndAnswer(form.WczytajToolStripMenuItem, False)
        Assert.Equal("stary tekst", form.RichTextBox1.Text)
    End Sub
End Class
