' A report window in which a tree of report nodes selects what an Infragistics grid shows. Each
' node's integer Tag picks the grid's content, and toolbar items toggle row filtering, group-by
' layout and row summaries, open a column chooser, or export the grid to an .xls file in a Reports
' folder. On load the form builds the tree (only for module 1), fills the two date pickers from
' the settings file, and disables the date range and both report buttons. Selecting a node first
' runs nastavNazovAktualnehoZariadenia, which enables or disables those controls and sets the
' label text, and then zobrazPrehlad, which binds the matching query result to the grid. Every
' non-empty handler catches its own exceptions and shows the message in a box titled "asistent"
' instead of letting them propagate.
Imports System.ComponentModel
Imports System.IO

Partial Public Class frmReports
    Private jeNacitany As Boolean

    ''' <summary>
    ''' Runs the setup steps in order: build the tree, pick toolbar visibility by module, load the
    ''' period, then lock the date and report controls until a node is chosen.
    ''' </summary>
    Private Sub ReportsForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Icon = My.Resources.program
            ' The wait cursor is restored in Finally, so it returns to the arrow even when a step
            ' throws.
            Me.Cursor = Cursors.WaitCursor

            vytvorStromTimov()
            ' The root node that vytvorStrom adds exists only when nazovModulu is 1; with an empty
            ' tree there is nothing to expand and the remaining setup below still runs.
            If Me.treeView1.Nodes.Count > 0 Then Me.treeView1.Nodes(0).Expand()

            ' Only module 4 shows toolbar item 3; the 1, 2, 6 branch and the Else branch both hide
            ' it.
            Select Case clsReadBasicDataFromFileToCatalos.nazovModulu
                Case 4
                    Me.m_toolStrip.Items(3).Visible = True
                Case 1, 2, 6
                    Me.m_toolStrip.Items(3).Visible = False
                Case Else
                    Me.m_toolStrip.Items(3).Visible = False
            End Select

            ' Both values are handed to getPeriodTimeFromSettingsFile, and what it leaves in them
            ' is assigned as written: datumOd to dtpDateTo and datumDo to dtpDateFrom.
            Dim datumOd, datumDo As New DateTime
            clsReadBasicDataFromFileToCatalos.getPeriodTimeFromSettingsFile(datumOd, datumDo)
            Me.dtpDateTo.Value = datumOd
            Me.dtpDateFrom.Value = datumDo

            ' These six controls are the same set that nastavNazovAktualnehoZariadenia toggles.
            ' They stay disabled until a node whose tag is outside 1–4 is selected.
            Me.lblStrany.Enabled = False
            Me.dtpDateTo.Enabled = False
            Me.lblNado.Enabled = False
            Me.dtpDateFrom.Enabled = False
            Me.btnGenerateReport.Enabled = False
            Me.BtnLoadreport.Enabled = False

            Me.dtpDateTo.Checked = False
            Me.dtpDateFrom.Checked = False

            Me.tsbOption.Visible = True
            ' Leaves a 50-pixel margin on the right; for example, a form 1000 wide with the grid
            ' at Left 20 gives a grid width of 930.
            Me.ultraGrid1.Width = Me.Width - Me.ultraGrid1.Left - 50

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "asistent")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub ReportsForm_FormClosing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Try
            ' Drops the global reference to this form as it closes, so that reference no longer
            ' points at the closed window.
            GlobalVariables.frmReports = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "asistent")
        End Try
    End Sub

    ''' <summary>
    ''' Does the same export as tsbExportToExcel_Click, but also does nothing when the selected
    ''' node's Tag equals 0.
    ''' </summary>
    Private Sub buttonDisplayCountApps_Click(sender As Object, e As EventArgs)
        Me.Cursor = Cursors.WaitCursor

        Try
            ' Or evaluates both sides. With no node selected, SelectedNode is Nothing and reading
            ' Tag throws, which ends in the Catch message rather than the silent return.
            If Me.treeView1.SelectedNode.Tag = 0 Or Me.ultraGrid1.Rows.Count = 0 Then
                Me.Cursor = Cursors.Arrow
                Return
            End If

            Dim datum As String = DateTime.Now.ToShortDateString
            Dim cas As String = Date.Now.ToLongTimeString
            Dim text As String = Me.treeView1.SelectedNode.Text

            ' "." and "/" in the short date and ":" in the time are replaced. For example,
            ' "14:05:09" becomes "14_05_09".
            datum = datum.Replace(".", "_").Replace("/", "_")
            cas = cas.Replace(":", "_")

            ' A relative path, so the Reports folder is created under the process's current
            ' working directory.
            Dim destination As String = "Reports"
            If Not Directory.Exists(destination) Then
                Directory.CreateDirectory(destination)
            End If
            ' For example, exporting with node "Zvieratá" selected at 14:05:09 gives
            ' Reports\Zvieratá_<date>_14_05_09.xls.
            Dim fileName As String = Path.Combine(destination, text & "_" & datum & "_" & cas & ".xls")

            ultraGridExcelExporter1.Export(Me.ultraGrid1, fileName)
            MsgBox("PDF súbor sa vytvoril: " & fileName, MsgBoxStyle.Information, "asistent")
            OpenWithDefaultProgram(fileName)

            datum = Nothing
            cas = Nothing
            fileName = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "asistent")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The control state and label are set first, then zobrazPrehlad rebinds the grid for the newly
    ''' selected node's tag.
    ''' </summary>
    Private Sub treeView1_AfterSelect(sender As Object, e As TreeViewEventArgs)
        Me.Cursor = Cursors.WaitCursor
        Try
            nastavNazovAktualnehoZariadenia()
            zobrazPrehlad()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "asistent")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsbExit_Click(sender As Object, e As EventArgs)
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "asistent")
        End Try
    End Sub

    ''' <summary>
    ''' Exports whatever rows the grid currently shows. An empty grid returns early, so no file is
    ''' written and no message is shown.
    ''' </summary>
    Private Sub tsbExportToExcel_Click(sender As Object, e As EventArgs)
        Me.Cursor = Cursors.WaitCursor

        Try
            If Me.ultraGrid1.Rows.Count = 0 Then
                Me.Cursor = Cursors.Arrow
                Return
            End If
            Dim datum As String = DateTime.Now.ToShortDateString
            Dim cas As String = Date.Now.ToLongTimeString
            Dim text As String = Me.treeView1.SelectedNode.Text

            datum = datum.Replace(".", "_").Replace("/", "_")
            cas = cas.Replace(":", "_")

            Dim destination As String = "Reports"
            If Not Directory.Exists(destination) Then
                Directory.CreateDirectory(destination)
            End If
            ' The same name scheme as the other export, with "/" of the short date replaced too and
            ' the platform's separator. Two exports within the same second get the same name.
            Dim fileName As String = Path.Combine(destination, text & "_" & datum & "_" & cas & ".xls")

            ultraGridExcelExporter1.Export(Me.ultraGrid1, fileName)
            MsgBox("PDF súbor sa vytvoril: " & fileName, MsgBoxStyle.Information, "asistent")
            OpenWithDefaultProgram(fileName)

            datum = Nothing
            cas = Nothing
            fileName = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "asistent")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmuiFilter_Click(sender As Object, e As EventArgs)
        Try
            ' Each click flips the menu check and the grid's row filtering together. An
            ' Indeterminate check state matches neither branch and changes nothing.
            If Me.tsmuiFilter.CheckState = System.Windows.Forms.CheckState.Checked Then
                Me.tsmuiFilter.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.ultraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            ElseIf Me.tsmuiFilter.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                Me.tsmuiFilter.CheckState = System.Windows.Forms.CheckState.Checked
                Me.ultraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "asistent")
        End Try
    End Sub

    Private Sub tsmuiCollapseAllGroups_Click(sender As Object, e As EventArgs)
        Try
            ' A checked item switches back to the plain Horizontal band layout; an unchecked one
            ' becomes checked and turns on the OutlookGroupBy layout.
            If Me.tsmuiCollapseAllGroups.CheckState = System.Windows.Forms.CheckState.Checked Then
                Me.tsmuiCollapseAllGroups.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.ultraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
            ElseIf Me.tsmuiCollapseAllGroups.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                Me.tsmuiCollapseAllGroups.CheckState = System.Windows.Forms.CheckState.Checked
                Me.ultraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "asistent")
        End Try
    End Sub

    Private Sub tsmuiRowSummary_Click(sender As Object, e As EventArgs)
        Try
            ' The check state and AllowRowSummaries are toggled as a pair, so the menu check
            ' always matches whether row summaries are allowed.
            If Me.tsmuiRowSummary.CheckState = System.Windows.Forms.CheckState.Checked Then
                Me.tsmuiRowSummary.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.ultraGrid1.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
            ElseIf Me.tsmuiRowSummary.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                Me.tsmuiRowSummary.CheckState = System.Windows.Forms.CheckState.Checked
                Me.ultraGrid1.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "asistent")
        End Try
    End Sub

    Private Sub tsbShowColumnChooser_Click(sender As Object, e As EventArgs)
        Try
            ' Nothing happens when the grid has no rows; otherwise the chooser is tied to this
            ' grid and its first band.
            If Me.ultraGrid1.Rows.Count > 0 Then
                Dim dialog As New Infragistics.Win.UltraWinGrid.ColumnChooserDialog()
                dialog.Owner = Me

                Dim chooser As Infragistics.Win.UltraWinGrid.UltraGridColumnChooser = dialog.ColumnChooserControl

                chooser.SourceGrid = Me.ultraGrid1
                chooser.CurrentBand = Me.ultraGrid1.DisplayLayout.Bands(0)

                chooser.Style = CType(1, Infragistics.Win.UltraWinGrid.ColumnChooserStyle)
                chooser.MultipleBandSupport = CType(2, Infragistics.Win.UltraWinGrid.MultipleBandSupport)

                ' Show opens a non-modal dialog whose Owner is this form. The caption is set after
                ' it is already shown.
                dialog.Show()
                dialog.Text = "Vyberať stĺpce"
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "asistent")
        End Try
    End Sub

    ''' <summary>
    ''' Opens cestaProgramu through the shell, so a document opens in the program associated with
    ''' its type and an executable runs directly. Failures such as a missing file are reported in a
    ''' message box.
    ''' </summary>
    Private Sub otvorSubor(ByVal cestaProgramu As String)
        Try
            Dim proces As New Process
            Dim infoProces As New ProcessStartInfo
            infoProces.FileName = cestaProgramu
            ' With UseShellExecute the shell resolves the path. The Maximized window style is only
            ' a request to whatever program ends up opening.
            infoProces.UseShellExecute = True
            infoProces.WindowStyle = ProcessWindowStyle.Maximized
            proces.StartInfo = infoProces
            Process.Start(infoProces)
            proces.Dispose()
            infoProces = Nothing

            GC.Collect()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "asistent")
        End Try
    End Sub

    Private Sub nastavNazovAktualnehoZariadenia()
        Try
            ' Tag holds an Integer, which becomes a string here. The Select then compares
            ' numerically against the integer cases, so Tag 3 gives "3" and matches Case 3.
            Dim nameType As String = treeView1.SelectedNode.Tag
            Me.textboxZariadenie.Text = ""

            ' Tags 1–4 are exactly the nodes vytvorStrom creates, so with that tree the date range
            ' and report buttons stay disabled; only other tags enable them.
            Select Case nameType
                Case 1, 2, 3, 4
                    Me.lblStrany.Enabled = False
                    Me.dtpDateTo.Enabled = False
                    Me.lblNado.Enabled = False
                    Me.dtpDateFrom.Enabled = False
                    Me.btnGenerateReport.Enabled = False
                    Me.BtnLoadreport.Enabled = False
                Case Else
                    Me.lblStrany.Enabled = True
                    Me.dtpDateTo.Enabled = True
                    Me.lblNado.Enabled = True
                    Me.dtpDateFrom.Enabled = True
                    Me.btnGenerateReport.Enabled = True
                    Me.BtnLoadreport.Enabled = True
            End Select
            Select Case nameType
                Case 1
                    Me.textboxZariadenie.Text = ""
                ' Tag 31 leaves the text box empty, as it was cleared above.
                Case 31
                Case 3
                    Me.textboxZariadenie.Text = "Domáce miláčiky"
                Case 4
                    Me.textboxZariadenie.Text = "Zvieratá"
                Case Else
                    Me.textboxZariadenie.Text = ""
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "asistent")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the tree only when nazovModulu is 1; any other module leaves treeView1 empty.
    ''' </summary>
    Private Sub vytvorStromTimov()
        Try
            If clsReadBasicDataFromFileToCatalos.nazovModulu = 1 Then
                vytvorStrom()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "asistent")
        End Try
    End Sub

    Private Sub vytvorStrom()
        Try
            ' Tags 1–4 are assigned here: root 1, "Top 5" 2, and its two children 3 and 4. The
            ' Select statements in nastavNazovAktualnehoZariadenia and zobrazPrehlad depend on
            ' these values. The root's initial text is replaced with "asistent" on the next line.
            Dim vsetci As TreeNode = treeView1.Nodes.Add("Prehľady")
            vsetci.Text = "asistent"
            vsetci.Tag = 1
            Dim vsetciIHlavny As New TreeNode

            Dim Top5NaRodinku As TreeNode = vsetci.Nodes.Add("Top 5 najlepších rečníkov")
            Top5NaRodinku.Text = "Top 5 najlepších rečníkov"
            Top5NaRodinku.Tag = 2
            Dim vsetciPrihlasenIRod As New TreeNode

            Dim typNazov As TreeNode = Top5NaRodinku.Nodes.Add("Domáce miláčiky")
            typNazov.Text = "Domáce miláčiky"
            typNazov.Tag = 3
            Dim typName As New TreeNode

            Dim prihlaseniARodina As TreeNode = Top5NaRodinku.Nodes.Add("Zvieratá")
            prihlaseniARodina.Text = "Zvieratá"
            prihlaseniARodina.Tag = 4

            ' Expands the root and every node below it, so all four nodes are visible without
            ' clicking.
            vsetci.ExpandAll()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "asistent")
        End Try
    End Sub

    Private Sub btnGenerateReport_Click(sender As Object, e As EventArgs)
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim point As New Point

            point.X = 2
            point.Y = 2
            ' The point is in the button's own coordinates, so the menu opens 2 pixels right of
            ' and below the button's top-left corner.
            contextMenuStrip1.Show(Me.btnGenerateReport, point)

            point = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "asistent")
        End Try


        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnLoadReport_Click(sender As Object, e As EventArgs)
        Me.Cursor = Cursors.WaitCursor

        Try
            ' Reruns the query for the node that is still selected, without changing the enabled
            ' state of any controls.
            zobrazPrehlad()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "asistent")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiDefaultMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub tsmiContextMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub tsmiImageMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub tsmiShortcutMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub tsmiSettingsMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Chooses the grid's content from the selected node's tag. Only tags 3 and 4 run a query;
    ''' every other tag leaves the grid unbound.
    ''' </summary>
    Private Sub zobrazPrehlad()
        Dim dt As New DataTable
        Try
            ' The grid is unbound before the query runs, so a failing query leaves it empty rather
            ' than showing the previous node's rows.
            Me.ultraGrid1.DataSource = Nothing
            Dim filter As String = treeView1.SelectedNode.Tag
            Select Case filter
                Case 1
                    Me.ultraGrid1.DataSource = Nothing
                    Me.textboxZariadenie.Text = ""
                Case 2
                    Me.ultraGrid1.DataSource = Nothing
                Case 3
                    Me.textboxZariadenie.Text = "Domáce miláčiky"
                    ' The three subqueries ignore the outer poznamka filter and count over the
                    ' whole spracovatelia table. Every returned row therefore repeats the same
                    ' totals: for example, 3 men and 2 women with non-null rodnecislo give
                    ' pocetMuzov 3, pocetZien 2 and spolu 5 on each row.
                    Dim query As String = " SELECT spz.menoSpracovatela AS meno,spz.rodnecislo AS casZac, " & _
                    "       spz.bydlisko AS casZob, pocet, " & _
                    " (SELECT COUNT(spz.rodnecislo) FROM spracovatelia AS spz" & _
                    " WHERE spz.rod = 'muž') AS pocetMuzov," & _
                     " (SELECT COUNT(spz.rodnecislo) FROM spracovatelia AS spz" & _
                    " WHERE spz.rod = 'žena') AS pocetZien," & _
                     " (SELECT COUNT(spz.rodnecislo) FROM spracovatelia AS spz) AS spolu" & _
                    " FROM spracovatelia AS spz" & _
                    " Where spz.poznamka = 'domáce miláčiky'" & _
                    " ORDER BY spz.menoSpracovatela Asc"
                    ' The grid shows the columns under the aliases meno, casZac, casZob, pocet,
                    ' pocetMuzov, pocetZien and spolu, with rows in ascending order of
                    ' menoSpracovatela.
                    Me.ultraGrid1.DataSource = clsDataStore.Access.FillStatement(query)
                Case 4
                    Me.textboxZariadenie.Text = "Zvieratá"
                    ' Same shape as the tag 3 query; only the poznamka value differs, so the two
                    ' lists share the same whole-table totals.
                    Dim query As String = " SELECT spz.menoSpracovatela AS  meno, spz.rodnecislo AS casZac, spz.bydlisko AS casZob, pocet, " & _
                    " (SELECT COUNT(spz.rodnecislo) " & _
                    "  FROM spracovatelia AS spz" & _
                    " WHERE spz.rod = 'muž') AS pocetMuzov," & _
                    " (SELECT COUNT(spz.rodnecislo)" & _
                    "  FROM spracovatelia AS spz" & _
                    " WHERE spz.rod = 'žena') AS pocetZien," & _
                    " (SELECT COUNT(spz.rodnecislo)" & _
                    "  FROM spracovatelia AS spz) AS spolu" & _
                    " FROM spracovatelia AS spz" & _
                    " Where spz.poznamka = 'zvieratá'" & _
                    " ORDER BY spz.menoSpracovatela Asc"
                    Me.ultraGrid1.DataSource = clsDataStore.Access.FillStatement(query)

                ' Covers a missing match, for example a tag outside 1–4; the grid stays cleared.
                Case Else
                    Me.ultraGrid1.DataSource = Nothing

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "asistent")
        End Try
    End Sub
End Class
