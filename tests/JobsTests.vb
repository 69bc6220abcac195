' The library's three jobs, each driven by real key presses inside a form's own message loop.
Public Class JobsTests

    ' Shows the form and runs one step on each tick of a timer, then closes it;
    ' a step's failure ends the run and is thrown again here.
    Private Shared Sub RunSteps(ByVal form As Form, ByVal ParamArray steps() As Action)
        ' This holds a step's exception so it can be rethrown after the message loop ends, rather
        ' than inside the Tick handler.
        Dim failure As Exception = Nothing
        Dim index As Integer = 0
        ' Half a second between ticks gives key presses posted by one step time to be handled
        ' before the next step checks them.
        Dim timer As New Timer With {.Interval = 500}
        AddHandler timer.Tick, Sub()
                                   Try
                                       steps(index)()
                                       ' The index only advances when a step succeeds; a failure
                                       ' stops the timer on the same tick.
                                       index += 1
                                   Catch ex As Exception
                                       failure = ex
                                   End Try
                                   ' With three steps, ticks one to three run them, and after the
                                   ' third the index equals Length, so the form closes with no
                                   ' idle tick.
                                   If failure IsNot Nothing OrElse index = steps.Length Then
                                       timer.Stop()
                                       form.Close()
                                   End If
                               End Sub
        timer.Start()
        Application.Run(form)
        If failure IsNot Nothing Then Throw failure
    End Sub

    ' A grid of three text columns and three rows on a form, with cell (0,0) current and focused once shown.
    Private Shared Function ShowGrid(ByVal form As Form) As DatagridViewPelvaBex.DatagridViewPelvaBex
        ' Turning off the new-row placeholder leaves exactly three rows.
        Dim grid As New DatagridViewPelvaBex.DatagridViewPelvaBex With {.AllowUserToAddRows = False}
        For Each name As String In {"A", "B", "C"}
            grid.Columns.Add(name, name)
        Next
        grid.Rows.Add(3)
        form.Controls.Add(grid)
        AddHandler form.Shown, Sub()
                                   ' This runs at Shown, once the form is visible, so the grid can
                                   ' take focus and receive the keys SendKeys sends.
                                   grid.Focus()
                                   grid.CurrentCell = grid(0, 0)
                               End Sub
        Return grid
    End Function

    <Fact>
    Public Sub EnterOnACellMovesRightOnTheSameRow()
        Dim form As New Form
        Dim grid = ShowGrid(form)
        ' CurrentCellAddress is (column, row), so (1,0) means column B of the first row.
        RunSteps(form, Sub() SendKeys.Send("{ENTER}"),
                       Sub() Assert.Equal(New Point(1, 0), grid.CurrentCellAddress))
    End Sub

    <Theory>
    <InlineData("{ENTER}")>
    <InlineData("{TAB}")>
    Public Sub EndingAnEditKeepsTheValueAndMovesOneCellRightOnTheSameRow(ByVal key As String)
        Dim form As New Form
        Dim grid = ShowGrid(form)
        ' Typing 42 into cell (0,1) starts an edit, and the parameterised key then ends it.
        RunSteps(form, Sub() grid.CurrentCell = grid(0, 1), Sub() SendKeys.Send("42"), Sub() SendKeys.Send(key),
                       Sub()
                           Assert.Equal("42", grid(0, 1).Value)
                           Assert.Equal(New Point(1, 1), grid.CurrentCellAddress)
                       End Sub)
    End Sub

    <Fact>
    Public Sub CaptionMovesIntoTheGridCentredAtLoad()
        Dim form As New Form
        Dim control As New DatagridViewPelvaBex.UserControl2
        Dim grid = control.Controls("DataGridView1")
        Dim caption = control.Controls("LabCaption")
        Dim widthAtLoad As Integer
        ' The grid's width is captured at Load because the expected caption position is computed
        ' from it then.
        AddHandler control.Load, Sub() widthAtLoad = grid.Width
        form.Controls.Add(control)
        RunSteps(form, Sub()
                           Assert.Same(grid, caption.Parent)
                           Assert.Equal(5, caption.Top)
                           ' For example, a width of 240 and a caption of 60 give a Left of 90;
                           ' the division yields a Double that CInt rounds.
                           Assert.Equal(CInt((widthAtLoad - caption.Width) / 2), caption.Left)
                           Assert.Equal(Color.White, caption.ForeColor)
                           Assert.Equal(Color.Transparent, caption.BackColor)
                       End Sub)
    End Sub

End Class
