''' <summary>
''' Checks that each sort menu item reorders the grid and that Descending reverses it. Random order
''' follows the randomsort column and greys out Descending. Re-randomize writes new randomsort
''' values, and the chosen sort comes back after a restart. Order reads the grid's names in display
''' order, so every expectation is a comma-joined list such as "a.png,b.png,c.png".
''' </summary>
Public Class SortTests

    Private Shared Function Order(ByVal main As Form1) As String
        Dim names As New List(Of String)
        For Each row As DataGridViewRow In main.DataGridView1.Rows
            names.Add(row.Cells("wallpapername").Value)
        Next
        Return String.Join(",", names)
    End Function

    <Fact>
    Public Sub EachSortDescendingReRandomizeAndTheOrderRestoredAtStart()
        NewInstall()
        AddSet("Set", 1, True)
        AddPaper("b.png", 900, 1, 999999)
        AddPaper("c.png", 100, 1, 999997)
        AddPaper("a.png", 500, 1, 999998)
        ' Dates run a 2001, c 2002, b 2003, giving a,c,b; sizes run c 10, a 50, b 90, giving
        ' c,a,b. Descending reverses size to b,a,c, and filename while descending gives c,b,a.
        Sql("UPDATE paperdata SET filedate = ?, filesize = ? WHERE wallpapername = 'a.png'", #1/1/2001#, 50)
        Sql("UPDATE paperdata SET filedate = ?, filesize = ? WHERE wallpapername = 'b.png'", #1/1/2003#, 90)
        Sql("UPDATE paperdata SET filedate = ?, filesize = ? WHERE wallpapername = 'c.png'", #1/1/2002#, 10)
        Dim main As Form1 = Start()
        Assert.Equal("a.png,b.png,c.png", Order(main))

        main.UnsortedDbOrderToolStripMenuItem.PerformClick()
        Assert.Equal("b.png,c.png,a.png", Order(main))
        main.ImageModifiedDateToolStripMenuItem.PerformClick()
        Assert.Equal("a.png,c.png,b.png", Order(main))
        main.FileSizeToolStripMenuItem1.PerformClick()
        Assert.Equal("c.png,a.png,b.png", Order(main))
        main.DescendingToolStripMenuItem.PerformClick()
        Assert.Equal("b.png,a.png,c.png", Order(main))
        Assert.True(main.DecendToolStripMenuItem.Checked)
        main.FilenameToolStripMenuItem.PerformClick()
        Assert.Equal("c.png,b.png,a.png", Order(main))
        main.RandomToolStripMenuItem.PerformClick()
        ' Random order is by randomsort descending: b 999999, a 999998, c 999997, giving b,a,c
        ' whatever the direction.
        Assert.Equal("b.png,a.png,c.png", Order(main))
        Assert.False(main.DescendingToolStripMenuItem.Enabled)
        Assert.Equal("randomsort", WallPaper.My.MySettings.Default.SortedColumnName)

        main.ReRandomizeOrderToolStripMenuItem.PerformClick()
        ' None of the three seeded values may survive, and the grid must match the new values read
        ' back in descending order.
        Assert.Equal(0L, Sql("SELECT COUNT(*) FROM paperdata WHERE randomsort IN (999997, 999998, 999999)"))
        Dim saved As String = Sql("SELECT group_concat(wallpapername) FROM (SELECT wallpapername FROM paperdata ORDER BY randomsort DESC)")
        Assert.Equal(saved, Order(main))

        main = Restart()
        Assert.True(main.RandomToolStripMenuItem.Checked)
        Assert.True(main.RandomToolStripMenuItem1.Checked)
        Assert.Equal(saved, Order(main))
    End Sub

End Class
