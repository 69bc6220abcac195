Public Class DatagridViewPelvaBex

    Private EnterEndsEdit As Boolean

    Private Sub DatagridViewPelvaBex_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles MyBase.CellEndEdit

        Try

            ' Only an edit ended by Enter: Tab moves right; Up returns to the edited row when Enter has already moved down.
            If Not EnterEndsEdit Then Exit Sub
            SendKeys.Send("{Tab}")
            SendKeys.Send("{Up}")

        Catch ex As Exception

        End Try

    End Sub

    Private Sub GarvedexDatagrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
            ' Stops the grid's own Enter handling, so Enter moves right, not down.
            e.Handled = True
        End If

    End Sub

    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' Notes, for CellEndEdit, whether Enter is the key that ends an edit.
        EnterEndsEdit = (keyData = Keys.Enter)
        ProcessDialogKey = MyBase.ProcessDialogKey(keyData)
        EnterEndsEdit = False

    End Function

    Protected Overrides Function ProcessDataGridViewKey(ByVal e As System.Windows.Forms.KeyEventArgs) As Boolean

        ' A key that a KeyDown handler has handled is not handled again by the grid.
        If e.Handled Then Return True
        Return MyBase.ProcessDataGridViewKey(e)

    End Function

End Class
