' On load, turns the caption label into a transparent, borderless, white overlay on the grid, 5
' pixels from its top and centred across its width.
Imports System.Drawing

Public Class UserControl2

    Private Sub UserControl2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '标题

        LabCaption.BackColor = Color.Transparent
        LabCaption.AutoSize = True
        LabCaption.BorderStyle = BorderStyle.None
        LabCaption.ForeColor = Color.White
        ' Once the label is a child of the grid, its Top and Left count from the grid's own
        ' corner.
        Me.DataGridView1.Controls.Add(LabCaption)
        LabCaption.Top = 5
        ' AutoSize is set earlier so Width fits the text; for example, a 400-wide grid and a
        ' 100-wide label give Left = 150.
        LabCaption.Left = (Me.DataGridView1.Width - LabCaption.Width) / 2


    End Sub

End Class
