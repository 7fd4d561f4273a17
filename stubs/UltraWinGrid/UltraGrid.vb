' Stand-in for the commercial grid control Infragistics UltraWinGrid, which no package registry serves.
' Written from what Form1 uses of it: the bound rows are shown and edited in Windows Forms' own DataGridView,
' and the summaries of the band are computed over the bound rows and shown below them.
' Group-by rows, the group-by box and appearances are not rebuilt: those settings are kept and change nothing.

Namespace Infragistics.Win

    Public Class Appearance
    End Class

    Public Enum DefaultableBoolean
        [True] = 1
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinGrid

    Public Enum SummaryType
        Sum
    End Enum

    Public Enum SummaryPosition
        UseSummaryPositionColumn
    End Enum

    ' The default, 0, lets no row be added.
    Public Enum AllowAddNew
        FixedAddRowOnTop = 1
    End Enum

    Public Enum GroupBySummaryDisplayStyle
        SummaryCells
    End Enum

    Public Enum ViewStyleBand
        OutlookGroupBy
    End Enum

    Public Class SummaryValueChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class ColumnHeader
        Public Property VisiblePosition As Integer
    End Class

    Public Class UltraGridColumn
        Public Sub New(key As String)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property Header As New ColumnHeader
        Public Property Hidden As Boolean
    End Class

    Public Class SummarySettings
        ' Every summary is a sum (SummaryType.Sum, the only type Form1 uses) of the source column's values.
        Public Sub New(key As String, summaryType As SummaryType, customSummaryCalculator As Object, sourceColumnKey As String, sourceColumnIndex As Integer, sourceColumnIsInBand As Boolean, bandKey As String, bandIndex As Integer, summaryPosition As SummaryPosition, summaryPositionColumnKey As String, summaryPositionColumnIndex As Integer, summaryPositionColumnIsInBand As Boolean)
            Me.SourceColumnKey = sourceColumnKey
        End Sub

        Public ReadOnly Property SourceColumnKey As String
        Public Property GroupBySummaryValueAppearance As Appearance
        Public Property ShowCalculatingText As DefaultableBoolean
    End Class

    Public Class UltraGridBand
        Public Sub New(key As String, parentIndex As Integer)
        End Sub

        Public ReadOnly Property Columns As New List(Of Object)
        Public ReadOnly Property Summaries As New List(Of SummarySettings)
    End Class

    Public Class UltraGridOverride
        Public Property AllowAddNew As AllowAddNew
        Public Property GroupBySummaryDisplayStyle As GroupBySummaryDisplayStyle
    End Class

    Public Class UltraGridLayout
        Public ReadOnly Property BandsSerializer As New List(Of UltraGridBand)
        Public ReadOnly Property Override As New UltraGridOverride
        Public Property ViewStyleBand As ViewStyleBand
    End Class

    Public Class SummaryValue
        Friend Sub New(value As Object)
            Me.Value = value
        End Sub

        Public ReadOnly Property Value As Object
    End Class

    Public Class RowsCollection
        Public ReadOnly Property SummaryValues As New List(Of SummaryValue)
    End Class

    ' The grid of the bound rows. Mono's DataView tells of a new row a second time as the row's edit ends, and
    ' Mono's DataGridView fails when told so while it moves to another row: a new row's edit is ended first.
    Friend Class BoundGridView
        Inherits DataGridView

        Protected Overrides Function SetCurrentCellAddressCore(columnIndex As Integer, rowIndex As Integer, setAnchorCellAddress As Boolean, validateCurrentCell As Boolean, throughMouseClick As Boolean) As Boolean
            Dim item = TryCast(CurrentRow?.DataBoundItem, DataRowView)
            If item IsNot Nothing AndAlso item.IsNew AndAlso rowIndex <> CurrentRow.Index Then BindingContext(DataSource).EndCurrentEdit()
            Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
        End Function
    End Class

    ' The row on top where a new row is typed: Enter, or leaving it, adds the row to the bound list.
    ' (Mono's DataGridView mishandles its own row for new items on a bound list, so that row is not used.)
    Friend Class AddRowView
        Inherits DataGridView

        Friend Event RowEntered As EventHandler

        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If keyData <> Keys.Enter Then Return MyBase.ProcessDialogKey(keyData)
            RaiseEvent RowEntered(Me, EventArgs.Empty)
            Return True
        End Function

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            RaiseEvent RowEntered(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class UltraGrid
        Inherits Control
        Implements ISupportInitialize

        Private WithEvents grid As New BoundGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .AllowUserToAddRows = False, .ColumnHeadersVisible = False}
        Private WithEvents addRow As New AddRowView With {.Dock = DockStyle.Top, .AllowUserToAddRows = False, .ScrollBars = ScrollBars.None}
        Private ReadOnly summaryLabel As New Label With {.Dock = DockStyle.Bottom}
        Private initializing As Boolean
        Private boundList As IBindingList
        Private _dataSource As Object

        Public Event SummaryValueChanged(sender As Object, e As SummaryValueChangedEventArgs)

        Public ReadOnly Property DisplayLayout As New UltraGridLayout
        Public ReadOnly Property Rows As New RowsCollection

        Public Sub New()
            ' Under Mono a click moves no focus between the two grids by itself.
            AddHandler grid.MouseDown, Sub() grid.Focus()
            AddHandler addRow.MouseDown, Sub() addRow.Focus()
            AddHandler grid.EditingControlShowing,
                Sub(sender, e)
                    RemoveHandler e.Control.KeyUp, AddressOf CommitTyped
                    AddHandler e.Control.KeyUp, AddressOf CommitTyped
                End Sub
            AddHandler grid.DataError, AddressOf TellDataError
            Controls.Add(grid)
            Controls.Add(addRow)
            Controls.Add(summaryLabel)
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                If boundList IsNot Nothing Then RemoveHandler boundList.ListChanged, AddressOf OnListChanged
                _dataSource = value
                boundList = TryCast(value, IBindingList)
                If boundList IsNot Nothing Then AddHandler boundList.ListChanged, AddressOf OnListChanged
                If Not initializing Then Bind()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
            Bind()
        End Sub

        ' The first band describes the rows of the DataSource.
        Private ReadOnly Property Band As UltraGridBand
            Get
                Return DisplayLayout.BandsSerializer.FirstOrDefault()
            End Get
        End Property

        Private ReadOnly Property Manager As CurrencyManager
            Get
                Return DirectCast(BindingContext(_dataSource), CurrencyManager)
            End Get
        End Property

        ' Columns in the band's VisiblePosition order, hidden ones not shown, in both the rows and the add row.
        Private Sub Bind()
            grid.Columns.Clear()
            addRow.Columns.Clear()
            Dim properties = ListBindingHelper.GetListItemProperties(_dataSource)
            If Band IsNot Nothing Then
                For Each column As UltraGridColumn In Band.Columns.OrderBy(Function(c) DirectCast(c, UltraGridColumn).Header.VisiblePosition)
                    Dim valueType = If(properties.Find(column.Key, True)?.PropertyType, GetType(String))
                    For Each view In {grid, addRow}
                        view.Columns.Add(New DataGridViewTextBoxColumn With {.Name = column.Key, .DataPropertyName = column.Key, .HeaderText = column.Key, .Visible = Not column.Hidden, .ValueType = valueType})
                    Next
                Next
            End If
            addRow.Rows.Clear()
            If addRow.Columns.Count > 0 Then addRow.Rows.Add()
            addRow.Height = addRow.ColumnHeadersHeight + addRow.RowTemplate.Height + 3
            addRow.Visible = DisplayLayout.Override.AllowAddNew <> 0
            grid.DataSource = _dataSource
            ' Mono's grid writes the edit of a cell whose row is deleted into the row that takes its place.
            Dim table = TryCast(TryCast(_dataSource, BindingSource)?.List, DataView)?.Table
            If table IsNot Nothing Then AddHandler table.RowDeleting, Sub() If grid.IsCurrentCellInEditMode Then grid.CancelEdit()
            ComputeSummaries(False)
        End Sub

        ' Mono's Form.Validate does not end a cell's edit, so Save would miss what is being typed: each change
        ' goes to the bound row, held in the row's edit, as it is typed; a value that the row refuses yet is told
        ' only when the cell's edit ends. Ending the cell's edit ends a saved row's edit, as Mono's grid does;
        ' a new row's edit ends as the row is left.
        Private committingTyped As Boolean

        Private Sub CommitTyped(sender As Object, e As EventArgs)
            TryCast(grid.CurrentRow?.DataBoundItem, IEditableObject)?.BeginEdit()
            committingTyped = True
            grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
            committingTyped = False
        End Sub

        Private Sub EndRowEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grid.CellEndEdit
            Dim item = grid.Rows(e.RowIndex).DataBoundItem
            If Not (TypeOf item Is DataRowView AndAlso DirectCast(item, DataRowView).IsNew) Then TryCast(item, IEditableObject)?.EndEdit()
        End Sub

        Private Sub TellDataError(sender As Object, e As DataGridViewDataErrorEventArgs)
            If Not committingTyped Then MessageBox.Show(e.Exception.Message)
        End Sub

        ' What was typed in the add row becomes a new row of the bound list; a value the list refuses is told
        ' and the add row keeps what was typed.
        Private Sub AddTypedRow(sender As Object, e As EventArgs) Handles addRow.RowEntered
            If addRow.IsCurrentCellInEditMode Then addRow.EndEdit()
            Dim cells = addRow.Rows(0).Cells.Cast(Of DataGridViewCell)().Where(Function(c) Convert.ToString(c.Value) <> "").ToList()
            If cells.Count = 0 OrElse boundList Is Nothing Then Return
            Dim properties = ListBindingHelper.GetListItemProperties(boundList)
            Dim item = boundList.AddNew()
            Try
                For Each cell In cells
                    properties.Find(cell.OwningColumn.DataPropertyName, True).SetValue(item, cell.Value)
                Next
                Manager.EndCurrentEdit()
            Catch ex As Exception
                Manager.CancelCurrentEdit()
                MessageBox.Show(ex.Message)
                Return
            End Try
            For Each cell In cells
                cell.Value = Nothing
            Next
        End Sub

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            Select Case e.ListChangedType
                Case ListChangedType.Reset
                    ComputeSummaries(False)
                Case ListChangedType.ItemAdded
                    ' Mono's DataView tells of a new item again as it is committed, and its DataGridView then
                    ' shows the row twice: the rows are read again once the grid is done with the change.
                    If grid.Rows.Count > boundList.Count Then
                        If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf Manager.Refresh))
                    Else
                        ' A new row becomes the active row.
                        Manager.Position = e.NewIndex
                    End If
                    ComputeSummaries(True)
                Case ListChangedType.ItemChanged, ListChangedType.ItemDeleted
                    ComputeSummaries(True)
            End Select
        End Sub

        ' Sums each summary's column over the bound rows, leaving out empty values; with raise set,
        ' a summary whose value has changed raises SummaryValueChanged.
        Private Sub ComputeSummaries(raise As Boolean)
            If Band Is Nothing OrElse boundList Is Nothing Then Return
            Dim properties = ListBindingHelper.GetListItemProperties(boundList)
            Dim oldValues = Rows.SummaryValues.ToArray()
            Rows.SummaryValues.Clear()
            For Each summary In Band.Summaries
                Dim column = properties.Find(summary.SourceColumnKey, True)
                Dim sum As Decimal = 0
                For Each row In boundList
                    Dim value = column.GetValue(row)
                    If value IsNot Nothing AndAlso Not IsDBNull(value) Then sum += Convert.ToDecimal(value)
                Next
                Rows.SummaryValues.Add(New SummaryValue(sum))
            Next
            summaryLabel.Text = String.Join("    ", Band.Summaries.Select(Function(s, i) s.SourceColumnKey & ": Sum = " & Rows.SummaryValues(i).Value.ToString()))
            If Not raise Then Return
            For i = 0 To Rows.SummaryValues.Count - 1
                If i >= oldValues.Length OrElse Not Equals(oldValues(i).Value, Rows.SummaryValues(i).Value) Then
                    RaiseEvent SummaryValueChanged(Me, New SummaryValueChangedEventArgs())
                End If
            Next
        End Sub
    End Class
End Namespace
