''' <summary>
''' Shows the schedule from planovani.xml in the working directory in a grid, with each row's first
''' column as its header, and writes it back to the same file on Save.
''' </summary>
Public Class Form1
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tableLoad()
    End Sub

    ''' <summary>
    ''' Načte rozpis; hlavička řádku je jeho jméno.
    ''' </summary>
    Public Sub tableLoad()
        DataGridView1.DataSource = Nothing
        ' Clearing the rows first stops a reload from appending to the old ones.
        DataSet1.Clear()
        DataSet1.ReadXml("planovani.xml")
        DataGridView1.DataSource = DataSet1.Tables(0)
        For i = 0 To DataSet1.Tables(0).Rows.Count - 1
            DataGridView1.Rows(i).HeaderCell.Value = DataSet1.Tables(0).Rows(i).Item(0)
            If Not IsDBNull(DataSet1.Tables(0).Rows(i).Item(1)) Then
                DataGridView1.Rows(i).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
        Next
    End Sub

    Public Sub UložiToolStripMenuItem_Click() Handles UložiToolStripMenuItem.Click
        ' Commits a pending cell edit so that the written file includes it.
        DataGridView1.EndEdit()
        DataSet1.WriteXml("planovani.xml")
    End Sub

    Private Sub NastaveniToolStripMenuItem_Click() Handles NastaveniToolStripMenuItem.Click
        Nastaveni.Show()
    End Sub
End Class
