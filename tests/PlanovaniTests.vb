''' <summary>
''' Runs each test against a fresh copy of the sample planovani.xml in a new temporary working
''' directory, because Form1 reads and writes that file by relative path. The constructor shows
''' Form1, which loads the grid. Dispose releases the default form instances so the next test gets
''' new ones.
''' </summary>
Public Class PlanovaniTests
    Implements IDisposable
    Private ReadOnly vzor As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "planovani.xml")
    Private ReadOnly mrizka As DataGridView

    Public Sub New()
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        File.Copy(vzor, "planovani.xml")
        My.Forms.Form1.Show()
        mrizka = My.Forms.Form1.DataGridView1
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        My.Forms.Nastaveni.Dispose()
        My.Forms.Form1.Dispose()
    End Sub

    Private Function Hlavicky() As String()
        ' RowCount - 1 skips the grid's trailing new-row entry, which has no header.
        Return Enumerable.Range(0, mrizka.RowCount - 1).Select(Function(i) CStr(mrizka.Rows(i).HeaderCell.Value)).ToArray()
    End Function

    <Fact>
    Public Sub Form1ShowsScheduleWithNamesAsHeaders()
        Assert.Equal({"Směna A", "Novák", "Svoboda", "Směna B", "Dvořák", "Směna C"}, Hlavicky())
        Assert.Equal(DataGridViewContentAlignment.MiddleRight, mrizka.Rows(1).HeaderCell.Style.Alignment)
        Assert.NotEqual(DataGridViewContentAlignment.MiddleRight, mrizka.Rows(0).HeaderCell.Style.Alignment)
    End Sub

    <Fact>
    Public Sub EditedCellSavedWithUlozitComesBack()
        mrizka.CurrentCell = mrizka.Rows(1).Cells(5)
        mrizka.BeginEdit(True)
        ' Typing into the editing control leaves the edit pending, so the save must commit it.
        mrizka.EditingControl.Text = "X"
        My.Forms.Form1.UložiToolStripMenuItem.PerformClick()
        Assert.Contains("d5=""X""", File.ReadAllText("planovani.xml"))
        My.Forms.Form1.tableLoad()
        Assert.Equal("X", mrizka.Rows(1).Cells(5).Value)
    End Sub

    <Fact>
    Public Sub EmployeeMovesToOtherGroup()
        mrizka.Rows(1).Cells(5).Value = DBNull.Value
        Dim nastaveni = My.Forms.Nastaveni
        nastaveni.Show()
        nastaveni.TreeView1.SelectedNode = nastaveni.TreeView1.Nodes(0).Nodes(0)
        ' The callback runs only once ShowDialog's modal loop pumps messages. It clicks with index
        ' -1 first, then with group 1, and closes the dialog so that ShowDialog returns.
        nastaveni.BeginInvoke(Sub()
            Try
                For Each i In {-1, 1}
                    My.Forms.SkupinaPresun.ComboBox1.SelectedIndex = i
                    My.Forms.SkupinaPresun.Button1.PerformClick()
                Next
            Finally
                My.Forms.SkupinaPresun.Close()
            End Try
        End Sub)
        nastaveni.Button1.PerformClick()
        Dim poradi = {"Směna A", "Svoboda", "Směna B", "Novák", "Dvořák", "Směna C"}
        Assert.Equal(poradi, Hlavicky())
        Assert.Equal("O", mrizka.Rows(3).Cells(3).Value)
        Assert.Equal(1, nastaveni.TreeView1.Nodes(0).Nodes.Count)
        Assert.Equal("Novák", nastaveni.TreeView1.Nodes(1).Nodes(0).Text)
        Dim ulozeno As New DataSet
        ulozeno.ReadXml("planovani.xml")
        ' The order is also checked in the saved file, so the move must persist on its own.
        Assert.Equal(poradi, ulozeno.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
    End Sub

    <Fact>
    Public Sub GroupNodeOpensNothing()
        Dim otevreno = False
        Dim nastaveni = My.Forms.Nastaveni
        nastaveni.Show()
        nastaveni.TreeView1.SelectedNode = nastaveni.TreeView1.Nodes(1)
        ' Button1 exits early for a group node, so this callback runs only at DoEvents and sees
        ' the dialog hidden.
        nastaveni.BeginInvoke(Sub()
            otevreno = My.Forms.SkupinaPresun.Visible
            My.Forms.SkupinaPresun.Close()
        End Sub)
        nastaveni.Button1.PerformClick()
        Application.DoEvents()
        Assert.False(otevreno)
        ' Nothing was saved, so the file still matches the sample.
        Assert.Equal(File.ReadAllText(vzor), File.ReadAllText("planovani.xml"))
    End Sub
End Class
