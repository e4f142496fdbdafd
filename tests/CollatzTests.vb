Imports System.Windows.Forms
Imports Xunit

Public Class CollatzTests
    Implements IDisposable

    ''' <summary>
    ''' Holds the form under test so that Dispose can release it; OpenForm or the timer in
    ''' StartOpensTheMainForm assigns it.
    ''' </summary>
    Private form As Global.Collatz.Collatz

    ' Each test gets a new default instance, as the program makes it.
    Public Sub Dispose() Implements IDisposable.Dispose
        form?.Dispose()
    End Sub

    ' Clicks the button; a message box it opens is closed and its caption returned.
    Private Shared Function Press(button As Button) As String
        Dim caption As String = Nothing
        ' A message box blocks PerformClick in its own message loop, where this timer's ticks
        ' still run; with no box, PerformClick returns before any tick and the caption stays
        ' Nothing.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                ' The open forms are copied with ToList first, because closing a form during the
                ' loop changes Application.OpenForms.
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If TypeOf f IsNot Global.Collatz.Collatz Then
                        caption = f.Text
                        f.Close()
                        timer.Stop()
                    End If
                Next
            End Sub
        timer.Start()
        button.PerformClick()
        timer.Dispose()
        Return caption
    End Function

    Private Sub OpenForm(input As String)
        ' The default instance from My.Forms is used, so the tests see the same instance the
        ' program would use.
        form = Global.Collatz.My.MyProject.Forms.Collatz
        form.Show()
        form.txtInput.Text = input
    End Sub

    <Fact>
    Public Sub StartOpensTheMainForm()
        Dim app As New Global.Collatz.My.MyApplication()
        Dim shown As String = Nothing
        Dim timer As New Timer With {.Interval = 200}
        ' Run blocks in the application's message loop, so the check runs from a tick: it records
        ' the texts and closes the main form, which ends Run.
        AddHandler timer.Tick,
            Sub()
                timer.Stop()
                form = Application.OpenForms.OfType(Of Global.Collatz.Collatz).Single()
                shown = form.Text & "|" & form.cmdCalc.Text & "|" & form.cmdReset.Text
                form.Close()
            End Sub
        timer.Start()
        app.Run(New String() {})
        Assert.Equal("Collatz|計算(&C)|リセット(&R)", shown)
    End Sub

    <Fact>
    Public Sub CalculateListsTheSequenceAndStatus()
        OpenForm("6")
        ' A null caption means no message box opened.
        Assert.Null(Press(form.cmdCalc))
        ' 6 is even, so it halves to 3, and 3 becomes 3×3+1 = 10; continuing gives 9 values with a
        ' largest of 16.
        Assert.Equal({"6", "3", "10", "5", "16", "8", "4", "2", "1"}, form.txtResult.Lines)
        Assert.Equal("Input: 6", form.ToolStripStatusLabelInput.Text)
        Assert.Equal("Max: 16", form.ToolStripStatusLabelMax.Text)
        Assert.Equal("Number: 9", form.ToolStripStatusLabelNumber.Text)
        ' The one-character input is left fully selected.
        Assert.Equal(1, form.txtInput.SelectionLength)
    End Sub

    <Fact>
    Public Sub ResetClearsInputResultAndStatus()
        OpenForm("6")
        form.cmdCalc.PerformClick()
        form.cmdReset.PerformClick()
        Assert.Equal("", form.txtInput.Text)
        Assert.Equal("", form.txtResult.Text)
        Assert.Equal("Input: |Max: |Number: ", form.ToolStripStatusLabelInput.Text & "|" & form.ToolStripStatusLabelMax.Text & "|" & form.ToolStripStatusLabelNumber.Text)
    End Sub

    <Theory>
    <InlineData("0")>
    <InlineData("2.5")>
    Public Sub NotAWholeNumberOfOneOrMoreIsRefusedAndKept(input As String)
        OpenForm(input)
        Assert.Equal("エラー", Press(form.cmdCalc))
        ' The refused input stays in the box, unlike in the next test.
        Assert.Equal(input, form.txtInput.Text)
        Assert.Equal("", form.txtResult.Text)
    End Sub

    <Theory>
    <InlineData("abc")>
    <InlineData("79228162514264337593543950335")>
    Public Sub NoNumberOrOverflowIsRefusedAndCleared(input As String)
        OpenForm(input)
        Assert.Equal("エラー", Press(form.cmdCalc))
        Assert.Equal("", form.txtInput.Text)
    End Sub
End Class
