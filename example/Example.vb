' The library's start: one form holding a DatagridViewPelvaBex and a UserControl2 beside it.
Module Example

    Sub Main()
        Dim grid As New DatagridViewPelvaBex.DatagridViewPelvaBex
        ' Each header text doubles as the column name, so the grid gets three columns: Code, Item
        ' and Price.
        For Each name As String In {"Code", "Item", "Price"}
            grid.Columns.Add(name, name)
        Next
        ' The three strings fill the cells in column order and stay text.
        grid.Rows.Add("1", "Pen", "2.50")
        grid.Rows.Add("2", "Book", "12.00")
        grid.Rows.Add("3", "Lamp", "30.00")
        Dim captioned As New DatagridViewPelvaBex.UserControl2
        ' This sets the second control 10 pixels right of the grid's right edge so the two sit
        ' side by side.
        captioned.Left = grid.Right + 10
        Dim form As New Form With {.Text = "DatagridViewPelvaBex", .AutoSize = True}
        form.Controls.Add(grid)
        form.Controls.Add(captioned)
        ' Application.Run shows the form and blocks until it is closed.
        Application.Run(form)
    End Sub

End Module
