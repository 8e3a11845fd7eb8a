Imports System.ComponentModel

''' <summary>
''' The repair grids. Under Mono a grid adds a record (AddNew) whenever its new-record row becomes
''' current and takes that row out while the current cell is still on it, so that it moves the
''' cell, cancels the record being typed and crashes, or adds empty records; its own moves onto
''' that row, after an edit ends or an untouched record is cancelled, do the same. Here the cell
''' leaves the new-record row first, and only a move from outside the grid adds a record; on the
''' grid's own moves the record being typed is committed instead.
''' </summary>
Public Class RepairGridView
    Inherits DataGridView

    Private MoveDepth As Integer
    Private RefusedOnNewRow As Boolean
    Private Shared ReadOnly NewRowEditing As Reflection.FieldInfo = GetType(DataGridView).GetField("new_row_editing", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)

    Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean, ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
        ' Deleting the current last row, Mono moves the cell onto the new-record row while the row is still in the grid
        ' but no longer in the list (that added a record, and the cell was left on the deleted row, failing the next
        ' focus change or move): the cell goes to the last row that stays.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso DataSource IsNot Nothing AndAlso rowIndex = NewRowIndex AndAlso rowIndex > BindingContext(DataSource).Count Then
            rowIndex = BindingContext(DataSource).Count - 1
            If rowIndex < 0 Then columnIndex = -1
        End If
        If CancelUntouchedNewRowEditor() Then Focus()
        ' A move along the new-record row while it holds its added record: Mono cancels that record, takes the row out
        ' and then enters a cell of the row it took out, which failed. The record stays, as on the other rows.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso CurrentCell IsNot Nothing AndAlso rowIndex = NewRowIndex AndAlso CurrentCell.RowIndex = rowIndex AndAlso columnIndex <> CurrentCell.ColumnIndex AndAlso Not IsCurrentCellInEditMode Then NewRowEditing.SetValue(Me, False)
        ' The cell leaves the new-record row that holds its added record while the delete of another row is under way (the
        ' grid still shows that row): Mono cancelled the record at the position the delete had moved, another one, so a later
        ' move added the record to the table, or (the last row deleted) took a wrong row out of the grid. It is cancelled first.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso DataSource IsNot Nothing AndAlso CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex = NewRowIndex AndAlso CBool(NewRowEditing.GetValue(Me)) AndAlso NewRowIndex = BindingContext(DataSource).Count AndAlso NewRowIndex > 0 AndAlso CType(DataSource, DataView)(NewRowIndex - 1).IsNew Then CType(DataSource, DataView)(NewRowIndex - 1).CancelEdit()
        ' A click on the new-record row's current cell opened its editor, and leaving it untouched added the record to the
        ' table (empty strings). The editor opens on the first key typed instead, which Mono then passes on to it.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso CurrentCell IsNot Nothing AndAlso rowIndex = NewRowIndex AndAlso CurrentCell.RowIndex = rowIndex AndAlso CurrentCell.ColumnIndex = columnIndex Then throughMouseClick = False
        MoveDepth += 1
        Try
            Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
        Finally
            MoveDepth -= 1
        End Try
    End Function

    Protected Overrides Sub OnUserAddedRow(ByVal e As DataGridViewRowEventArgs)
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso DataSource IsNot Nothing AndAlso CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex = NewRowIndex Then
            If BindingContext(DataSource).Count > NewRowIndex Then   ' a move along the row that holds its added record
                NewRowEditing.SetValue(Me, True)
                Return
            End If
            If MoveDepth > 1 Then
                BindingContext(DataSource).EndCurrentEdit()
                Return
            End If
            CurrentCell = If(NewRowIndex > 0, Rows(NewRowIndex - 1).Cells(CurrentCell.ColumnIndex), Nothing)
        End If
        MyBase.OnUserAddedRow(e)
    End Sub

    ' F2 opens the editor of a cell of the new-record row, and Mono's EndEdit commits even an untouched editor, which kept
    ' the record added there (empty strings). Before a move of the cell, a click, Return or the focus ends it, an untouched
    ' editor there is cancelled with the record nothing was typed into, as after a click. CancelEdit leaves the focus in
    ' the editor it takes out, so after a move or Return the grid takes it back.
    Private Function CancelUntouchedNewRowEditor() As Boolean
        If Type.GetType("Mono.Runtime") Is Nothing OrElse Not IsCurrentCellInEditMode OrElse CurrentCell.RowIndex <> NewRowIndex OrElse Not CBool(NewRowEditing.GetValue(Me)) OrElse CType(EditingControl, IDataGridViewEditingControl).EditingControlValueChanged Then Return False
        Return CancelEdit()
    End Function

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        CancelUntouchedNewRowEditor()
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
        CancelUntouchedNewRowEditor()
        MyBase.OnLeave(e)
    End Sub

    ' Escape in a cell's editor: Mono's CancelEdit takes the editor out of the grid but leaves the focus in it, so no key
    ' reached the program again. The grid takes the focus back, as at the end of an edit. Return: see above.
    Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
        If e.KeyCode = Keys.Return AndAlso CancelUntouchedNewRowEditor() Then Focus()
        ProcessDataGridViewKey = MyBase.ProcessDataGridViewKey(e)
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso ProcessDataGridViewKey AndAlso e.KeyCode = Keys.Escape Then Focus()   ' an edit was cancelled
    End Function

    ' A value refused on the new-record row that holds its added record: Mono's EndEdit then ends the record's edit all
    ' the same, which added it empty to the table. The grid finds no currency manager for that step (its next look at
    ' BindingContext): the record stays open, the cell in its editor as on the other rows.
    Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
        MyBase.OnDataError(displayErrorDialogIfNoHandler, e)
        RefusedOnNewRow = Type.GetType("Mono.Runtime") IsNot Nothing AndAlso DataSource IsNot Nothing AndAlso e.RowIndex = NewRowIndex AndAlso CBool(NewRowEditing.GetValue(Me))
    End Sub

    Public Overrides Property BindingContext As BindingContext
        Get
            If Not RefusedOnNewRow Then Return MyBase.BindingContext
            RefusedOnNewRow = False
            Return Nothing
        End Get
        Set(ByVal value As BindingContext)
            MyBase.BindingContext = value
        End Set
    End Property

End Class

''' <summary>
''' The repair grids' view of a table. Mono's DataView reports a record added by AddNew a second
''' time (ItemAdded) when it is committed, and Mono's grid then shows it twice; that second report
''' is passed on as ItemChanged. Mono's grid adds and cancels records of its own (a commit by a
''' click, Escape on the new-record row): a cancelled record gives its key back, so the next
''' record takes the key the database gives it.
''' </summary>
Public Class RepairDataView
    Inherits DataView

    Private LastCount As Integer
    Private Added As DataRowView
    Private AddedValues As Object()
    Private Shared ReadOnly AutoIncrementCurrent As Reflection.PropertyInfo = GetType(DataColumn).GetProperty("AutoIncrementCurrent", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)

    Public Sub New(ByVal Table As DataTable)
        MyBase.New(Table)
    End Sub

    Public Overrides Function AddNew() As DataRowView
        Added = MyBase.AddNew()
        AddedValues = Added.Row.ItemArray
        Return Added
    End Function

    Protected Overrides Sub OnListChanged(ByVal e As ListChangedEventArgs)
        If e.ListChangedType = ListChangedType.ItemAdded AndAlso Count = LastCount Then e = New ListChangedEventArgs(ListChangedType.ItemChanged, e.NewIndex)
        If Added IsNot Nothing AndAlso Not Added.IsNew Then   ' the record added was committed or cancelled
            If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Added.Row.RowState = DataRowState.Detached Then   ' cancelled
                For Each Column As DataColumn In Table.Columns
                    If Column.AutoIncrement AndAlso CLng(AutoIncrementCurrent.GetValue(Column)) = CLng(AddedValues(Column.Ordinal)) + Column.AutoIncrementStep Then AutoIncrementCurrent.SetValue(Column, AddedValues(Column.Ordinal))
                Next
            End If
            Added = Nothing
        End If
        LastCount = Count
        MyBase.OnListChanged(e)
    End Sub

End Class
