''' <summary>
''' Moves an employee row under another group: the loops find the grid row whose header matches the
''' selected tree node, copy its 32 values into the shared data array, then delete it, save and
''' reload. A new row then goes right after the row headed by the combo box choice, refilled from
''' that array and labelled with Label2's text, before a final save and reload.
''' </summary>
Public Class SkupinaPresun
    Dim data(31) As Object
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'Nová skupina z existujících skupin
        If ComboBox1.SelectedItem Is Nothing Then Exit Sub
        Dim i As Integer
        Dim y As Integer
        Dim prazdnyRadek As DataRow
        Dim pocetRadku As Integer
        ' The row count is read once, before the delete, and the second loop reuses it.
        pocetRadku = Form1.DataSet1.Tables(0).Rows.Count
        'smaze se puvodni skupina
        For i = 0 To pocetRadku - 1
            ' Grid rows and table rows are matched by the same index i.
            If Form1.DataGridView1.Rows(i).HeaderCell.Value = Nastaveni.TreeView1.SelectedNode.Text Then
                For y = 0 To 31
                    data(y) = Form1.DataSet1.Tables(0).Rows(i).Item(y)
                Next
                Form1.DataSet1.Tables(0).Rows(i).Delete()
                Form1.UložiToolStripMenuItem_Click()
                Form1.tableLoad()
                Nastaveni.TreeView1.SelectedNode.Remove()
                Nastaveni.nacistZam()
                Exit For
                'zarazeni noveho zamestnance s vyplnenymi udaji
            End If
        Next
        prazdnyRadek = Form1.DataSet1.Tables(0).NewRow
        For i = 0 To pocetRadku - 1
            If Form1.DataGridView1.Rows(i).HeaderCell.Value = ComboBox1.SelectedItem Then
                ' Inserting at i + 1 places the moved row directly below the match, so a match at
                ' row 4 lands at row 5.
                Form1.DataSet1.Tables(0).Rows.InsertAt(prazdnyRadek, i + 1)
                Form1.DataGridView1.Rows(i + 1).HeaderCell.Value = Label2.Text
                Form1.DataGridView1.Rows(i + 1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                For y = 0 To 31
                    Form1.DataSet1.Tables(0).Rows(i + 1).Item(y) = data(y)
                Next
                ' The new child node goes under the top-level node at the combo box's index.
                Nastaveni.TreeView1.Nodes(ComboBox1.SelectedIndex).Nodes.Add(Label2.Text)
                Exit For
            End If
        Next
        Form1.UložiToolStripMenuItem_Click()
        Form1.tableLoad()
        Nastaveni.nacistZam()
        Me.Close()
    End Sub
End Class
