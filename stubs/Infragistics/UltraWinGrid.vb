' Stands in for the Infragistics control library (Infragistics.Win.UltraWinGrid and its ExcelExport),
' built on the Windows Forms DataGridView. Only the types and members the program uses.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization
Imports System.Linq
Imports System.Windows.Forms
Imports System.Xml

Namespace Infragistics.Win.UltraWinGrid

    Public Enum AllowAddNew
        [Default]
        No
    End Enum

    Public Enum AllowRowSummaries
        [Default]
        [True]
        [False]
    End Enum

    Public Enum CellClickAction
        [Default]
        EditAndSelectText
    End Enum

    Public Enum FilterUIType
        [Default]
        HeaderIcons
    End Enum

    Public Enum HeaderClickAction
        [Default]
        SortMulti
    End Enum

    Public Enum ScrollBounds
        ScrollToLastItem
        ScrollToFill
    End Enum

    Public Enum ScrollStyle
        Deferred
        Immediate
    End Enum

    Public Enum ViewStyleBand
        Vertical
        Horizontal
        OutlookGroupBy
    End Enum

    Public Enum ColumnChooserStyle
        HiddenColumnsOnly
        AllColumnsWithCheckBoxes
        AllColumnsAndChildBandsWithCheckBoxes
    End Enum

    Public Enum MultipleBandSupport
        SingleBandOnly
        ShowBandSelectionUI
        DisplayColumnsFromAllBands
    End Enum

    ''' <summary>
    ''' A DataGridView with three bars the layout switches on: a filter box above the rows (row
    ''' filtering), a group-by box (OutlookGroupBy: a clicked header groups the rows by that column)
    ''' and a totals line below the rows (row summaries).
    ''' </summary>
    Public Class UltraGrid
        Inherits Panel
        Implements ISupportInitialize

        Friend ReadOnly Grid As New DataGridView
        Private ReadOnly filterBar As New Panel
        Private ReadOnly filterText As New TextBox
        Private ReadOnly groupBar As New Label
        Private ReadOnly summaryBar As New Label
        Private groupColumn As String

        Public Sub New()
            DisplayLayout = New UltraGridLayout(Me)
            Grid.Dock = DockStyle.Fill
            Grid.AllowUserToAddRows = False
            Grid.BackgroundColor = SystemColors.Window
            Grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            filterBar.Height = 24
            filterBar.Dock = DockStyle.Top
            filterText.Dock = DockStyle.Fill
            filterBar.Controls.Add(filterText)
            filterBar.Controls.Add(New Label With {.Text = "Filter:", .Dock = DockStyle.Left, .Width = 50, .TextAlign = ContentAlignment.MiddleLeft})
            groupBar.Height = 24
            groupBar.Dock = DockStyle.Top
            groupBar.TextAlign = ContentAlignment.MiddleLeft
            groupBar.BackColor = SystemColors.ControlDark
            groupBar.ForeColor = SystemColors.ControlLightLight
            summaryBar.Height = 22
            summaryBar.Dock = DockStyle.Bottom
            summaryBar.TextAlign = ContentAlignment.MiddleLeft
            summaryBar.BackColor = SystemColors.Control
            Controls.Add(Grid)
            Controls.Add(summaryBar)
            Controls.Add(filterBar)
            Controls.Add(groupBar)
            AddHandler filterText.TextChanged, Sub() ApplyFilter()
            AddHandler groupBar.Click, Sub()
                                           groupColumn = Nothing
                                           ApplyGrouping()
                                       End Sub
            AddHandler Grid.ColumnHeaderMouseClick, AddressOf HeaderClicked
            AddHandler Grid.CellFormatting, AddressOf FormatGroupCell
            ApplyLayout()
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout

        Public ReadOnly Property Rows As DataGridViewRowCollection
            Get
                Return Grid.Rows
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return Grid.DataSource
            End Get
            Set(ByVal value As Object)
                Grid.DataSource = value
                ApplyFilter()
                ApplyGrouping()
            End Set
        End Property

        Private ReadOnly Property Grouping As Boolean
            Get
                Return DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
            End Get
        End Property

        ' Puts the layout switches into effect.
        Friend Sub ApplyLayout()
            Dim o As UltraGridOverride = DisplayLayout.Override
            Grid.ReadOnly = o.AllowUpdate = DefaultableBoolean.False
            Grid.AllowUserToDeleteRows = o.AllowDelete <> DefaultableBoolean.False
            Grid.RowHeadersVisible = o.RowSelectors <> DefaultableBoolean.False
            ' Row filtering shows one text box matched against every shown column, while
            ' Infragistics, with FilterUIType HeaderIcons, puts a filter drop-down in each column
            ' header instead.
            filterBar.Visible = o.AllowRowFiltering = DefaultableBoolean.True
            ' The totals line always sums every shown numeric column, while Infragistics lets the
            ' user pick for each column which summary to show.
            summaryBar.Visible = o.AllowRowSummaries = AllowRowSummaries.True
            groupBar.Visible = Grouping
            If Not filterBar.Visible Then filterText.Text = String.Empty
            If Not Grouping Then groupColumn = Nothing
            ApplyGrouping()
        End Sub

        Private Function BoundView() As DataView
            If TypeOf Grid.DataSource Is DataTable Then Return CType(Grid.DataSource, DataTable).DefaultView
            Return TryCast(Grid.DataSource, DataView)
        End Function

        ' Keeps the rows in which any shown column contains the filter text.
        Private Sub ApplyFilter()
            Dim view As DataView = BoundView()
            If view Is Nothing Then Return
            Dim text As String = String.Empty
            For Each ch As Char In filterText.Text
                text &= If("[]*%".IndexOf(ch) >= 0, "[" & ch & "]", If(ch = "'"c, "''", ch.ToString()))
            Next
            Dim parts As New List(Of String)
            If text <> String.Empty Then
                For Each c As DataGridViewColumn In Grid.Columns
                    If c.Visible AndAlso view.Table.Columns.Contains(c.DataPropertyName) Then
                        parts.Add("CONVERT([" & c.DataPropertyName.Replace("]", "\]") & "], 'System.String') LIKE '%" & text & "%'")
                    End If
                Next
                If parts.Count = 0 Then parts.Add("FALSE")
            End If
            view.RowFilter = String.Join(" OR ", parts)
            UpdateBars()
        End Sub

        Private Sub HeaderClicked(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
            If Not Grouping Then Return
            ' Grouping here only sorts by the one clicked column and blanks repeated values, while
            ' Infragistics groups by columns dragged into the group-by box, can use several
            ' columns, and shows collapsible group rows.
            groupColumn = Grid.Columns(e.ColumnIndex).Name
            ApplyGrouping()
        End Sub

        ' In group-by view the rows are sorted by the grouped column, and each group shows its value once.
        Private Sub ApplyGrouping()
            Dim col As DataGridViewColumn = Nothing
            If groupColumn IsNot Nothing AndAlso Grid.Columns.Contains(groupColumn) Then col = Grid.Columns(groupColumn)
            For Each c As DataGridViewColumn In Grid.Columns
                ' Outside group-by view a header click sorts by that column alone, as DataGridView
                ' does, whatever HeaderClickAction holds; with SortMulti, Infragistics keeps
                ' earlier sort columns when Ctrl is held.
                c.SortMode = If(Grouping, DataGridViewColumnSortMode.Programmatic, DataGridViewColumnSortMode.Automatic)
            Next
            If col IsNot Nothing Then Grid.Sort(col, ListSortDirection.Ascending)
            Grid.Invalidate()
            UpdateBars()
        End Sub

        Private Function SameGroupAsAbove(ByVal row As Integer, ByVal col As DataGridViewColumn) As Boolean
            Return row > 0 AndAlso Object.Equals(Grid.Rows(row).Cells(col.Index).Value, Grid.Rows(row - 1).Cells(col.Index).Value)
        End Function

        Private Sub FormatGroupCell(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
            If Not Grouping OrElse groupColumn Is Nothing OrElse e.RowIndex < 0 Then Return
            Dim col As DataGridViewColumn = Grid.Columns(e.ColumnIndex)
            If col.Name = groupColumn AndAlso SameGroupAsAbove(e.RowIndex, col) Then
                e.Value = String.Empty
                e.FormattingApplied = True
            End If
        End Sub

        ' Writes the group-by prompt or grouping, and the totals of the numeric columns over the shown rows.
        Private Sub UpdateBars()
            If groupColumn Is Nothing OrElse Not Grid.Columns.Contains(groupColumn) Then
                groupBar.Text = "Click a column header to group the rows by that column."
            Else
                Dim col As DataGridViewColumn = Grid.Columns(groupColumn)
                Dim groups As Integer = Enumerable.Range(0, Grid.Rows.Count).Count(Function(i) Not SameGroupAsAbove(i, col))
                groupBar.Text = "Grouped by " & col.HeaderText & ": " & groups & " group(s). Click here to ungroup."
            End If
            Dim totals As New List(Of String)
            For Each c As DataGridViewColumn In Grid.Columns
                If c.Visible AndAlso IsNumber(c.ValueType) Then
                    Dim sum As Decimal = 0
                    For Each r As DataGridViewRow In Grid.Rows
                        If r.Visible AndAlso IsNumber(r.Cells(c.Index).Value) Then sum += Convert.ToDecimal(r.Cells(c.Index).Value)
                    Next
                    totals.Add(c.HeaderText & " = " & sum.ToString(CultureInfo.CurrentCulture))
                End If
            Next
            summaryBar.Text = "Sum: " & String.Join("   ", totals)
        End Sub

        Friend Shared Function IsNumber(ByVal value As Object) As Boolean
            Dim t As Type = TryCast(value, Type)
            If t Is Nothing AndAlso value IsNot Nothing Then t = value.GetType()
            Dim code As TypeCode = Type.GetTypeCode(t)
            Return code >= TypeCode.SByte AndAlso code <= TypeCode.Decimal
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraGridLayout
        Private ReadOnly owner As UltraGrid
        Private style As ViewStyleBand

        Friend Sub New(ByVal owner As UltraGrid)
            Me.owner = owner
            Override = New UltraGridOverride(owner)
            ' This is a single band with no members, while Infragistics builds a band, with its
            ' columns, for each level of the bound data.
            Bands = {New UltraGridBand}
        End Sub

        Public ReadOnly Property Override As UltraGridOverride
        Public ReadOnly Property Bands As UltraGridBand()
        Public ReadOnly Property GroupByBox As New GroupByBox
        ''' <summary>
        ''' These layout settings are only stored and nothing reads them, while Infragistics applies
        ''' them; CaptionVisible, for instance, shows a caption bar above the grid.
        ''' </summary>
        Public Property Appearance As Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionAppearance As Appearance
        Public Property CaptionVisible As DefaultableBoolean
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle

        Public Property ViewStyleBand As ViewStyleBand
            Get
                Return style
            End Get
            Set(ByVal value As ViewStyleBand)
                style = value
                owner.ApplyLayout()
            End Set
        End Property
    End Class

    Public Class UltraGridBand
    End Class

    Public Class GroupByBox
        Public Property Appearance As Appearance
        Public Property BandLabelAppearance As Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property PromptAppearance As Appearance
    End Class

    ''' <summary>Settings for the rows; the switches the grid acts on apply at once.</summary>
    Public Class UltraGridOverride
        Private ReadOnly owner As UltraGrid
        Private filtering, deleting, updating, selectors As DefaultableBoolean
        Private summaries As AllowRowSummaries

        Friend Sub New(ByVal owner As UltraGrid)
            Me.owner = owner
        End Sub

        ''' <summary>
        ''' The appearance, border, padding and header settings of the override are only stored and
        ''' change nothing shown, unlike in Infragistics.
        ''' </summary>
        Public Property ActiveCellAppearance As Appearance
        Public Property ActiveRowAppearance As Appearance
        Public Property AllowAddNew As AllowAddNew
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CardAreaAppearance As Appearance
        Public Property CellAppearance As Appearance
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property FilterUIType As FilterUIType
        Public Property GroupByRowAppearance As Appearance
        Public Property HeaderAppearance As Appearance
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As HeaderStyle
        Public Property RowAppearance As Appearance
        Public Property RowSelectorAppearance As Appearance
        Public Property TemplateAddRowAppearance As Appearance

        Public Property AllowRowFiltering As DefaultableBoolean
            Get
                Return filtering
            End Get
            Set(ByVal value As DefaultableBoolean)
                filtering = value
                owner.ApplyLayout()
            End Set
        End Property

        Public Property AllowRowSummaries As AllowRowSummaries
            Get
                Return summaries
            End Get
            Set(ByVal value As AllowRowSummaries)
                summaries = value
                owner.ApplyLayout()
            End Set
        End Property

        Public Property AllowDelete As DefaultableBoolean
            Get
                Return deleting
            End Get
            Set(ByVal value As DefaultableBoolean)
                deleting = value
                owner.ApplyLayout()
            End Set
        End Property

        Public Property AllowUpdate As DefaultableBoolean
            Get
                Return updating
            End Get
            Set(ByVal value As DefaultableBoolean)
                updating = value
                owner.ApplyLayout()
            End Set
        End Property

        Public Property RowSelectors As DefaultableBoolean
            Get
                Return selectors
            End Get
            Set(ByVal value As DefaultableBoolean)
                selectors = value
                owner.ApplyLayout()
            End Set
        End Property
    End Class

    ''' <summary>A small window with the column chooser filling it.</summary>
    Public Class ColumnChooserDialog
        Inherits Form

        Public Sub New()
            ColumnChooserControl = New UltraGridColumnChooser With {.Dock = DockStyle.Fill}
            Controls.Add(ColumnChooserControl)
            FormBorderStyle = FormBorderStyle.SizableToolWindow
            ShowInTaskbar = False
            Size = New Size(220, 300)
        End Sub

        Public ReadOnly Property ColumnChooserControl As UltraGridColumnChooser
    End Class

    ''' <summary>Lists the source grid's columns with check boxes; unchecking one hides that column.</summary>
    Public Class UltraGridColumnChooser
        Inherits CheckedListBox

        Private source As UltraGrid
        Private ReadOnly columns As New List(Of DataGridViewColumn)

        Public Sub New()
            CheckOnClick = True
        End Sub

        Public Property CurrentBand As UltraGridBand
        ''' <summary>
        ''' Style and MultipleBandSupport are only stored, so the list always shows every column
        ''' with a check box, even under HiddenColumnsOnly, where Infragistics lists only the hidden
        ''' columns.
        ''' </summary>
        Public Property Style As ColumnChooserStyle
        Public Property MultipleBandSupport As MultipleBandSupport

        Public Property SourceGrid As UltraGrid
            Get
                Return source
            End Get
            Set(ByVal value As UltraGrid)
                source = value
                Items.Clear()
                columns.Clear()
                If value Is Nothing Then Return
                For Each c As DataGridViewColumn In value.Grid.Columns
                    columns.Add(c)
                    Items.Add(c.HeaderText, c.Visible)
                Next
            End Set
        End Property

        Protected Overrides Sub OnItemCheck(ByVal ice As ItemCheckEventArgs)
            MyBase.OnItemCheck(ice)
            columns(ice.Index).Visible = ice.NewValue = CheckState.Checked
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinGrid.ExcelExport

    ''' <summary>Writes a grid's shown columns and rows as a SpreadsheetML 2003 workbook.</summary>
    Public Class UltraGridExcelExporter
        Inherits Component

        Private Const Sheet As String = "urn:schemas-microsoft-com:office:spreadsheet"

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' This writes SpreadsheetML XML under whatever file name is given, while the Infragistics
        ''' exporter writes a native Excel workbook.
        ''' </summary>
        Public Sub Export(ByVal grid As UltraGrid, ByVal fileName As String)
            Dim cols As List(Of DataGridViewColumn) = grid.Grid.Columns.Cast(Of DataGridViewColumn)().
                Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
            Using w As XmlWriter = XmlWriter.Create(fileName, New XmlWriterSettings With {.Indent = True})
                w.WriteStartDocument()
                w.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
                w.WriteStartElement("", "Workbook", Sheet)
                w.WriteAttributeString("xmlns", "ss", Nothing, Sheet)
                w.WriteStartElement("", "Worksheet", Sheet)
                w.WriteAttributeString("ss", "Name", Sheet, "Sheet1")
                w.WriteStartElement("", "Table", Sheet)
                WriteRow(w, cols.Select(Function(c) CObj(c.HeaderText)))
                For Each r As DataGridViewRow In grid.Grid.Rows
                    If r.Visible Then WriteRow(w, cols.Select(Function(c) r.Cells(c.Index).Value))
                Next
                w.WriteEndDocument()
            End Using
        End Sub

        Private Shared Sub WriteRow(ByVal w As XmlWriter, ByVal values As IEnumerable(Of Object))
            w.WriteStartElement("", "Row", Sheet)
            For Each v As Object In values
                Dim number As Boolean = UltraGrid.IsNumber(v)
                w.WriteStartElement("", "Cell", Sheet)
                w.WriteStartElement("", "Data", Sheet)
                w.WriteAttributeString("ss", "Type", Sheet, If(number, "Number", "String"))
                w.WriteString(If(number, Convert.ToString(v, CultureInfo.InvariantCulture), If(v Is Nothing OrElse v Is DBNull.Value, String.Empty, v.ToString())))
                w.WriteEndElement()
                w.WriteEndElement()
            Next
            w.WriteEndElement()
        End Sub
    End Class

End Namespace
