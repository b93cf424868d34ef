''' <summary>
''' Builds a group tree from Form1's schedule rows. For a selected employee, it opens SkupinaPresun
''' with the group list and preselects the employee's current group.
''' </summary>
Public Class Nastaveni
    Private Sub Nastaveni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        nacistZam()
    End Sub

    ''' <summary>
    ''' Skupiny z rozpisu, pod nimi zaměstnanci.
    ''' </summary>
    Public Sub nacistZam()
        TreeView1.Nodes.Clear()
        For Each radek As DataRow In Form1.DataSet1.Tables(0).Rows
            ' A null second column marks a group. Any other row goes under the most recent group,
            ' so the first row must be a group or indexing fails.
            If IsDBNull(radek.Item(1)) Then
                TreeView1.Nodes.Add(radek.Item(0))
            Else
                TreeView1.Nodes(TreeView1.Nodes.Count - 1).Nodes.Add(radek.Item(0))
            End If
        Next
        TreeView1.ExpandAll()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'Skupinu presunout nelze, jen zamestnance
        If TreeView1.SelectedNode Is Nothing OrElse TreeView1.SelectedNode.Parent Is Nothing Then Exit Sub
        SkupinaPresun.Label2.Text = TreeView1.SelectedNode.Text
        SkupinaPresun.ComboBox1.Items.Clear()
        For Each skupina As TreeNode In TreeView1.Nodes
            SkupinaPresun.ComboBox1.Items.Add(skupina.Text)
        Next
        ' Combo items follow tree order, so the parent's index selects its own group.
        SkupinaPresun.ComboBox1.SelectedIndex = TreeView1.SelectedNode.Parent.Index
        SkupinaPresun.ShowDialog()
    End Sub
End Class
