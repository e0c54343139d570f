Imports System.IO
Imports System.Reflection

''' <summary>Reports > Sales Report: frmReports over rows the test puts into spracovatelia.</summary>
Public Class ReportTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets a fresh form, fresh rows and
    ''' cleanup from Dispose.
    ''' </summary>
    Private ReadOnly form As New frmReports

    Public Sub New()
        ' Ann and Bob share one poznamka value and Cyril has another. These values become the two
        ' group nodes, and the rod values feed the counts.
        For Each r As Object() In {New Object() {"Test Ann", "domáce miláčiky", "žena", 2}, New Object() {"Test Bob", "domáce miláčiky", "muž", 5}, New Object() {"Test Cyril", "zvieratá", "muž", 7}}
            ' The parameters @p0 to @p3 take the row's four values in order.
            clsDataStore.Access.FillStatementWithParameters("INSERT INTO spracovatelia (menoSpracovatela, rodnecislo, bydlisko, poznamka, rod, pocet) VALUES (@p0, 'RC', 'Town', @p1, @p2, @p3)", r)
        Next
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Forms owned by the report form, such as the column chooser, are closed first. ToList
        ' copies the list so closing does not change the collection being looped over.
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Owner Is form).ToList()
            f.Close()
        Next
        form.Close()
        ' The 'Test %' pattern matches all three seeded names.
        clsDataStore.Access.FillStatementWithParameters("DELETE FROM spracovatelia WHERE menoSpracovatela LIKE 'Test %'")
    End Sub

    Private Function Member(ByVal name As String) As Object
        ' Only instance fields declared on frmReports are found. A wrong name makes GetValue throw
        ' a NullReferenceException.
        Return GetType(frmReports).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
    End Function

    Private ReadOnly Property Grid As DataGridView
        Get
            ' Single requires the ultraGrid1 control to hold exactly one DataGridView child.
            Return CType(Member("ultraGrid1"), Control).Controls.OfType(Of DataGridView).Single()
        End Get
    End Property

    ' Chooses a report node by its text, as a click in the tree does.
    Private Sub Choose(ByVal text As String)
        Dim root As TreeNode = CType(Member("treeView1"), TreeView).Nodes(0)
        ' The search covers the root, its first child and that child's children. Single needs
        ' exactly one node with the text, and setting SelectedNode stands in for the click.
        root.TreeView.SelectedNode = {root, root.Nodes(0)}.Concat(root.Nodes(0).Nodes.Cast(Of TreeNode)).Single(Function(n) n.Text = text)
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub OpeningBuildsTheTreeAndThePeriod()
        Dim tree As TreeView = Member("treeView1")
        Assert.Equal({"Top 5 najlepších rečníkov"}, tree.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        ' The group nodes show the poznamka values with the first letter upper-cased.
        Assert.Equal({"Domáce miláčiky", "Zvieratá"}, tree.Nodes(0).Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        ' dtpDateTo starts at the first day of the current month, and dtpDateFrom below starts at
        ' today.
        Assert.Equal(New DateTime(Today.Year, Today.Month, 1), CType(Member("dtpDateTo"), DateTimePicker).Value.Date)
        Assert.Equal(Today, CType(Member("dtpDateFrom"), DateTimePicker).Value.Date)
    End Sub

    ' Another module builds no tree; the rest of the setup still runs, and module 4 offers the
    ' column chooser.
    <Fact>
    Public Sub AnotherModuleOpensWithAnEmptyTreeAndModuleFourWithTheColumnChooser()
        ' The module value is restored to 1 in Finally, so forms in later tests are built for
        ' module 1.
        clsReadBasicDataFromFileToCatalos.nazovModulu = 4
        Dim other As New frmReports
        Try
            Assert.Empty(Answering(DialogResult.OK, Sub()
                                                        other.Show()
                                                        Application.DoEvents()
                                                    End Sub))
            Assert.True(CType(GetType(frmReports).GetField("tsbShowColumnChooser", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(other), ToolStripItem).Visible)
        Finally
            clsReadBasicDataFromFileToCatalos.nazovModulu = 1
            other.Close()
        End Try
    End Sub

    ' Counts are over the whole table: 2 men, 1 woman, 3 in all, on every row of the chosen group.
    <Theory>
    <InlineData("Domáce miláčiky", "Test Ann|Test Bob")>
    <InlineData("Zvieratá", "Test Cyril")>
    Public Sub ChoosingAGroupListsItsRowsWithTheCounts(ByVal node As String, ByVal names As String)
        Choose(node)
        ' The meno column lists only the chosen group's rows, in the order given.
        Assert.Equal(names.Split("|"c), Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("meno").Value)))
        For Each r As DataGridViewRow In Grid.Rows
            ' Every row carries the same whole-table counts, not counts for its own group.
            Assert.Equal({2, 1, 3}, {"pocetMuzov", "pocetZien", "spolu"}.Select(Function(c) CInt(r.Cells(c).Value)))
        Next
        Assert.Equal(node, CType(Member("textboxZariadenie"), Label).Text)
    End Sub

    <Theory>
    <InlineData("asistent")>
    <InlineData("Top 5 najlepších rečníkov")>
    Public Sub OtherNodesLeaveTheGridEmpty(ByVal node As String)
        ' A group is chosen first so the grid holds rows, and the next choice must clear them.
        Choose("Zvieratá")
        Choose(node)
        Assert.Equal(0, Grid.Rows.Count)
    End Sub

    <Fact>
    Public Sub ExportWritesTheRowsAndOpensTheFile()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "reports-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$PWD/$1"" > """ & dir & "/opened""" & vbLf)
        ' chmod makes the script executable, so it can run from PATH.
        Process.Start("chmod", "+x " & Path.Combine(dir, "xdg-open")).WaitForExit()
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH"), oldDir As String = Environment.CurrentDirectory
        Try
            ' dir is put first on PATH, so this script is found before any other xdg-open.
            Environment.SetEnvironmentVariable("PATH", dir & ":" & oldPath)
            ' The Reports folder is relative, so it is created under dir.
            Environment.CurrentDirectory = dir
            Choose("Domáce miláčiky")
            Dim texts As List(Of String) = Answering(DialogResult.OK, Sub() Invoke(form, "tsbExportToExcel_Click"))
            Dim written As String = Directory.GetFiles(Path.Combine(dir, "Reports")).Single()
            ' The file name starts with the group's name and has two underscore-separated parts
            ' before .xls.
            Assert.Matches("^Domáce miláčiky_.+_.+\.xls$", Path.GetFileName(written))
            Dim xml As String = File.ReadAllText(written)
            Assert.Contains("Test Ann", xml)
            Assert.Contains("Test Bob", xml)
            Assert.Single(texts)
            ' The opener runs as its own process, so the test polls up to 50 times at 100 ms,
            ' about 5 seconds.
            For i As Integer = 1 To 50
                If File.Exists(Path.Combine(dir, "opened")) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            ' The script prefixes $PWD, so this holds when the form passes the opener a path
            ' relative to the current directory.
            Assert.Equal(written, File.ReadAllText(Path.Combine(dir, "opened")).Trim())
        Finally
            ' The current directory and PATH are restored before dir is deleted.
            Environment.CurrentDirectory = oldDir
            Environment.SetEnvironmentVariable("PATH", oldPath)
            Directory.Delete(dir, True)
        End Try
    End Sub

    ' Each option switches its bar on the grid on (checked), and the next click off again.
    <Theory>
    <InlineData("tsmuiFilter")>
    <InlineData("tsmuiCollapseAllGroups")>
    <InlineData("tsmuiRowSummary")>
    Public Sub OptionsSwitchTheirBarOnAndOff(ByVal item As String)
        Dim grid As Control = Member("ultraGrid1")
        For Each expected As CheckState In {CheckState.Checked, CheckState.Unchecked}
            Invoke(form, item & "_Click")
            Assert.Equal(expected, CType(Member(item), ToolStripMenuItem).CheckState)
            ' When the option is checked, the grid control has two visible children; unchecked, it
            ' has one.
            Assert.Equal(If(expected = CheckState.Checked, 2, 1), grid.Controls.Cast(Of Control).Count(Function(c) c.Visible))
        Next
    End Sub

    <Fact>
    Public Sub ColumnChooserHidesAndShowsColumns()
        Choose("Domáce miláčiky")
        Invoke(form, "tsbShowColumnChooser_Click")
        ' Exactly one ColumnChooserDialog must be open.
        Dim chooser As CheckedListBox = Application.OpenForms.OfType(Of Infragistics.Win.UltraWinGrid.ColumnChooserDialog).Single().ColumnChooserControl
        Dim index As Integer = chooser.Items.IndexOf("casZac")
        chooser.SetItemChecked(index, False)
        ' Unchecking an item hides its column at once, with no separate apply step.
        Assert.False(Grid.Columns("casZac").Visible)
        chooser.SetItemChecked(index, True)
        Assert.True(Grid.Columns("casZac").Visible)
    End Sub

    ' With no rows (the root node), export writes no file and shows no message, and the chooser does not open.
    <Theory>
    <InlineData("tsbExportToExcel_Click")>
    <InlineData("tsbShowColumnChooser_Click")>
    Public Sub WithAnEmptyGridNothingHappens(ByVal handler As String)
        Choose("asistent")
        ' The count of open forms is saved first, so a chooser that opened would show up below.
        Dim forms As Integer = Application.OpenForms.Count
        Assert.Empty(Answering(DialogResult.OK, Sub() Invoke(form, handler)))
        Assert.Equal(forms, Application.OpenForms.Count)
        ' The relative Reports folder must not exist in the current directory.
        Assert.False(Directory.Exists("Reports"))
    End Sub
End Class
