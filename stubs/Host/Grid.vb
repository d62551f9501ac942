' Stand-in for the host's grid (NTSGrid, NTSGridView, NTSGridColumn over the DevExpress grid):
' a Windows Forms DataGridView that shows the bound rows in the view's columns. The focused row is
' the bound BindingSource's current row. NTSNuovo moves to the new item row, which holds no data
' row until a value is entered into it (SetFocusedRowCellValue), so code that adds its own row
' after NTSNuovo adds just that row.
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns

Namespace SytaVan

    Public Class NTSGridOptions
        Public Property AllowRowSizing As Boolean
        Public Property AllowFilterEditor As Boolean
        Public Property EnterMoveNextColumn As Boolean
        Public Property UseTabKey As Boolean
        Public Property EnableAppearanceFocusedRow As Boolean
        Public Property ColumnAutoWidth As Boolean
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property NewItemRowPosition As DevExpress.XtraGrid.Views.Grid.NewItemRowPosition
        Public Property ShowFilterPanelMode As DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode
        Public Property ShowGroupPanel As Boolean
    End Class

    Public Class NTSEmbeddedNavigator
        Public Property Name As String = ""
    End Class

    ''' <summary>The grid control: binds its DataSource and shows the main view's columns.</summary>
    Public Class NTSGrid
        Inherits DataGridView
        Private _view As NTSGridView
        Public ReadOnly Property ViewCollection As New List(Of DevExpress.XtraGrid.Views.Base.BaseView)
        Public ReadOnly Property EmbeddedNavigator As New NTSEmbeddedNavigator

        Public Sub New()
            AutoGenerateColumns = False
            SelectionMode = DataGridViewSelectionMode.CellSelect
            MultiSelect = False
            RowHeadersWidth = 24
        End Sub

        Public Property MainView As NTSGridView
            Get
                Return _view
            End Get
            Set(ByVal value As NTSGridView)
                _view = value
                If value IsNot Nothing Then value.GridControl = Me
            End Set
        End Property

        Public Shadows Property DataSource As Object
            Get
                Return MyBase.DataSource
            End Get
            Set(ByVal value As Object)
                Dim bsOld As BindingSource = TryCast(MyBase.DataSource, BindingSource)
                Dim bs As BindingSource = TryCast(value, BindingSource)
                If bsOld IsNot bs Then
                    If bsOld IsNot Nothing Then RemoveHandler bsOld.PositionChanged, AddressOf SourcePositionChanged
                    If bsOld IsNot Nothing Then RemoveHandler bsOld.CurrencyManager.ListChanged, AddressOf SourceListChanged
                    If bs IsNot Nothing Then AddHandler bs.PositionChanged, AddressOf SourcePositionChanged
                    ' Before the grid's own handler, which moves to the source's position.
                    If bs IsNot Nothing Then AddHandler bs.CurrencyManager.ListChanged, AddressOf SourceListChanged
                End If
                If _view IsNot Nothing Then _view.BuildColumns()
                MyBase.DataSource = value
                If _view IsNot Nothing Then _view.ApplyAllow()
                If _view IsNot Nothing Then _view.CheckFocusedRow()
            End Set
        End Property

        ''' <summary>
        ''' A source given another list (BindingSource.DataSource) keeps its position under Mono even past
        ''' the new list's end; it is brought onto the new list's last row before the grid moves there.
        ''' </summary>
        Private Sub SourceListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            Dim cm As CurrencyManager = DirectCast(sender, CurrencyManager)
            If cm.Position >= cm.Count Then
                GetType(CurrencyManager).GetField("listposition", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(cm, cm.Count - 1)
            End If
        End Sub

        ''' <summary>Another current row (set by code or by the user) leaves the new item row.</summary>
        Private Sub SourcePositionChanged(ByVal sender As Object, ByVal e As EventArgs)
            If _view IsNot Nothing Then _view.PosizioneCambiata(DirectCast(sender, BindingSource).Position)
        End Sub

        ''' <summary>A key typed on the new item row makes the row, as the first value entered does.</summary>
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If _view IsNot Nothing AndAlso Not IsCurrentCellInEditMode AndAlso _view.NuovaRigaDaTasto(e.KeyChar) Then
                e.Handled = True
                Return
            End If
            MyBase.OnKeyPress(e)
        End Sub

        ''' <summary>
        ''' Under Mono the grid keeps every key its cell's editor takes from the form's key preview: a
        ''' function key (F2 Nuovo, F5 Zoom ...) ends the edit and goes on to the form, as on Windows.
        ''' </summary>
        Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
            Dim k As Keys = CType(m.WParam.ToInt32, Keys)
            If m.Msg = &H100 AndAlso k >= Keys.F1 AndAlso k <= Keys.F24 AndAlso IsCurrentCellInEditMode Then EndEdit()
            Return MyBase.ProcessKeyPreview(m)
        End Function

        ''' <summary>Escape closes the cell's editor; under Mono the keyboard stays with the closed editor, so the grid takes it back.</summary>
        Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
            Dim bInModifica As Boolean = IsCurrentCellInEditMode
            ProcessDialogKey = MyBase.ProcessDialogKey(keyData)
            If keyData = Keys.Escape AndAlso bInModifica Then Focus()
        End Function

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            If _view IsNot Nothing Then _view.PrendiFuoco()
            MyBase.OnEnter(e)
        End Sub

        ''' <summary>A click on a row leaves the new item row.</summary>
        Protected Overrides Sub OnCellMouseDown(ByVal e As DataGridViewCellMouseEventArgs)
            If _view IsNot Nothing AndAlso e.RowIndex >= 0 Then _view.LasciaNuovaRiga()
            MyBase.OnCellMouseDown(e)
        End Sub

        ''' <summary>While the grid moves its current cell: the focused-row event waits until the move is done.</summary>
        Friend nSpostamento As Integer

        Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean,
                                                               ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
            nSpostamento += 1
            Try
                Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
            Finally
                nSpostamento -= 1
                If nSpostamento = 0 AndAlso _view IsNot Nothing Then
                    _view.CheckFocusedRow()
                    ' A save on the focused-row event resets the rows, which brings Mono's current cell to the first column.
                    If CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex = rowIndex AndAlso columnIndex >= 0 AndAlso columnIndex < ColumnCount AndAlso
                       CurrentCell.ColumnIndex <> columnIndex Then CurrentCell = Rows(rowIndex).Cells(columnIndex)
                End If
            End Try
        End Function

        Protected Overrides Sub OnCurrentCellChanged(ByVal e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If _view IsNot Nothing Then _view.CheckFocusedRow()
        End Sub

        Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
        End Sub
    End Class

    ''' <summary>The grid's view: its columns, the current row and the row commands.</summary>
    Public Class NTSGridView
        Inherits DevExpress.XtraGrid.Views.Base.BaseView
        Private _allowInsert As Boolean = True
        Private _allowUpdate As Boolean = True
        Private _allowDelete As Boolean = True
        Private _enabled As Boolean = True
        Private nFocusedRow As Integer = -1
        Private oMenu As CLE__MENU
        Public Property GridControl As NTSGrid
        Public Property Caption As String = ""
        Public ReadOnly Property Columns As New List(Of GridColumn)
        Public Property ActiveFilterEnabled As Boolean
        Public Property CustomizationFormBounds As Rectangle
        Public Property GroupFooterShowMode As DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode
        Public Property MinRowHeight As Integer
        Public Property RowHeight As Integer
        Public Property NTSMenuContext As ContextMenuStrip
        Public ReadOnly Property OptionsCustomization As New NTSGridOptions
        Public ReadOnly Property OptionsFilter As New NTSGridOptions
        Public ReadOnly Property OptionsNavigation As New NTSGridOptions
        Public ReadOnly Property OptionsSelection As New NTSGridOptions
        Public ReadOnly Property OptionsView As New NTSGridOptions

        ''' <summary>Raised when the current row changes to another row.</summary>
        Public Event NTSFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)

        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String)
            Me.oMenu = oMenu
            Caption = strCaption
        End Sub

        Public Property NTSAllowInsert As Boolean
            Get
                Return _allowInsert
            End Get
            Set(ByVal value As Boolean)
                _allowInsert = value
                ApplyAllow()
            End Set
        End Property
        Public Property NTSAllowUpdate As Boolean
            Get
                Return _allowUpdate
            End Get
            Set(ByVal value As Boolean)
                _allowUpdate = value
                ApplyAllow()
            End Set
        End Property
        Public Property NTSAllowDelete As Boolean
            Get
                Return _allowDelete
            End Get
            Set(ByVal value As Boolean)
                _allowDelete = value
                ApplyAllow()
            End Set
        End Property
        ''' <summary>A disabled view shows and navigates its rows but edits none.</summary>
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                ApplyAllow()
            End Set
        End Property

        Friend Sub ApplyAllow()
            If GridControl Is Nothing Then Return
            GridControl.AllowUserToAddRows = False
            GridControl.AllowUserToDeleteRows = _allowDelete AndAlso _enabled
            GridControl.ReadOnly = Not (_allowUpdate AndAlso _enabled)
            For Each c As GridColumn In Columns
                If c.GridCol IsNot Nothing Then c.GridCol.ReadOnly = Not ColumnEditable(c)
            Next
        End Sub

        Private Function ColumnEditable(ByVal c As GridColumn) As Boolean
            Dim nc As NTSGridColumn = TryCast(c, NTSGridColumn)
            Return _allowUpdate AndAlso _enabled AndAlso c.OptionsColumn.AllowEdit AndAlso Not c.OptionsColumn.ReadOnly AndAlso (nc Is Nothing OrElse nc.Enabled)
        End Function

        ''' <summary>Makes the grid's columns from the view's columns, in their visible order.</summary>
        Friend Sub BuildColumns()
            If GridControl Is Nothing Then Return
            GridControl.Columns.Clear()
            For Each c As GridColumn In Columns.OrderBy(Function(x) If(x.VisibleIndex < 0, Integer.MaxValue, x.VisibleIndex))
                Dim nc As NTSGridColumn = TryCast(c, NTSGridColumn)
                Dim gc As DataGridViewColumn
                If nc IsNot Nothing AndAlso nc.CheckValue IsNot Nothing Then
                    gc = New DataGridViewCheckBoxColumn With {.CellTemplate = New NTSCheckCell With {.TrueValue = nc.CheckValue, .FalseValue = nc.UnCheckValue}}
                ElseIf nc IsNot Nothing AndAlso nc.ComboSource IsNot Nothing Then
                    gc = New DataGridViewComboBoxColumn With {.DataSource = nc.ComboSource, .ValueMember = nc.ComboValue, .DisplayMember = nc.ComboDisplay, .DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing}
                Else
                    gc = New DataGridViewTextBoxColumn
                    If nc IsNot Nothing AndAlso nc.MaxLength > 0 Then DirectCast(gc, DataGridViewTextBoxColumn).MaxInputLength = nc.MaxLength
                End If
                gc.Name = c.Name
                gc.DataPropertyName = c.FieldName
                gc.HeaderText = c.Caption
                gc.Visible = c.Visible
                gc.Width = c.Width
                gc.SortMode = DataGridViewColumnSortMode.NotSortable
                If nc IsNot Nothing AndAlso nc.NTSFormat <> "" Then gc.DefaultCellStyle.Format = nc.NTSFormat
                c.GridCol = gc
                GridControl.Columns.Add(gc)
            Next
        End Sub

        Public ReadOnly Property RowCount As Integer
            Get
                If GridControl Is Nothing Then Return 0
                Return GridControl.Rows.Count
            End Get
        End Property

        Public ReadOnly Property Focused As Boolean
            Get
                Return GridControl IsNot Nothing AndAlso (GridControl.ContainsFocus OrElse bLastFocused)
            End Get
        End Property
        Private bLastFocused As Boolean

        ''' <summary>Focuses the grid; the view counts as focused until another grid takes focus.</summary>
        Public Sub Focus()
            If GridControl Is Nothing Then Return
            GridControl.Focus()
            PrendiFuoco()
        End Sub

        ''' <summary>This view, and no other grid of the form, counts as focused.</summary>
        Friend Sub PrendiFuoco()
            For Each v As NTSGridView In AllViews(GridControl.FindForm)
                v.bLastFocused = v Is Me
            Next
        End Sub

        Private Shared Iterator Function AllViews(ByVal parent As Control) As IEnumerable(Of NTSGridView)
            If parent Is Nothing Then Return
            For Each c As Control In parent.Controls
                Dim g As NTSGrid = TryCast(c, NTSGrid)
                If g IsNot Nothing AndAlso g.MainView IsNot Nothing Then Yield g.MainView
                For Each v As NTSGridView In AllViews(c)
                    Yield v
                Next
            Next
        End Function

        ''' <summary>The column of the current cell.</summary>
        Public Property FocusedColumn As GridColumn
            Get
                If GridControl Is Nothing OrElse GridControl.CurrentCell Is Nothing Then Return Nothing
                Dim gc As DataGridViewColumn = GridControl.Columns(GridControl.CurrentCell.ColumnIndex)
                Return Columns.FirstOrDefault(Function(c) c.GridCol Is gc)
            End Get
            Set(ByVal value As GridColumn)
                If GridControl Is Nothing OrElse value Is Nothing OrElse value.GridCol Is Nothing Then Return
                Dim nRow As Integer = If(GridControl.CurrentCell IsNot Nothing, GridControl.CurrentCell.RowIndex, 0)
                If nRow < GridControl.Rows.Count Then GridControl.CurrentCell = GridControl.Rows(nRow).Cells(value.GridCol.Index)
            End Set
        End Property

        ''' <summary>The handle of the new item row.</summary>
        Public Const NewItemRowHandle As Integer = Integer.MinValue
        Private bNewItemRow As Boolean
        ''' <summary>While the view itself adds or removes a row: the focused-row event waits until it is done.</summary>
        Private bSospeso As Boolean

        Public ReadOnly Property FocusedRowHandle As Integer
            Get
                If bNewItemRow Then Return NewItemRowHandle
                Dim bs As BindingSource = Source()
                If bs IsNot Nothing Then Return If(bs.Count = 0, -1, bs.Position)
                If GridControl Is Nothing OrElse GridControl.CurrentCell Is Nothing Then Return -1
                Return GridControl.CurrentCell.RowIndex
            End Get
        End Property

        ''' <summary>The source's row is set again: the new item row stays while it is the row Nuovo left.</summary>
        Friend Sub PosizioneCambiata(ByVal nPosizione As Integer)
            If bNewItemRow AndAlso nPosizione = nPosizioneNuovo Then Return
            LasciaNuovaRiga()
        End Sub
        Private nPosizioneNuovo As Integer

        Friend Sub LasciaNuovaRiga()
            If bSospeso Then Return
            bNewItemRow = False
            CheckFocusedRow()
        End Sub

        Friend Sub CheckFocusedRow()
            If bSospeso OrElse (GridControl IsNot Nothing AndAlso GridControl.nSpostamento > 0) Then Return
            Dim nNew As Integer = FocusedRowHandle
            If nNew = nFocusedRow Then Return
            Dim nPrev As Integer = nFocusedRow
            nFocusedRow = nNew
            RaiseEvent NTSFocusedRowChanged(Me, New DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs(nPrev, nNew))
        End Sub

        ''' <summary>The data row behind the current grid row, or Nothing.</summary>
        Public Function NTSGetCurrentDataRow() As DataRow
            If bNewItemRow Then Return Nothing
            Dim bs As BindingSource = Source()
            If bs IsNot Nothing Then
                If bs.Count = 0 OrElse bs.Position < 0 Then Return Nothing
                Dim drvCur As DataRowView = TryCast(bs.Current, DataRowView)
                Return If(drvCur Is Nothing, Nothing, drvCur.Row)
            End If
            If GridControl Is Nothing OrElse GridControl.CurrentRow Is Nothing Then Return Nothing
            Dim drv As DataRowView = TryCast(GridControl.CurrentRow.DataBoundItem, DataRowView)
            If drv Is Nothing Then Return Nothing
            Return drv.Row
        End Function

        Public Sub NTSMoveFirstRowColunn()
            If GridControl Is Nothing OrElse GridControl.Rows.Count = 0 Then Return
            For Each gc As DataGridViewColumn In GridControl.Columns
                If gc.Visible Then
                    GridControl.CurrentCell = GridControl.Rows(0).Cells(gc.Index)
                    Exit For
                End If
            Next
        End Sub

        Private Function Source() As BindingSource
            If GridControl Is Nothing Then Return Nothing
            Return TryCast(GridControl.DataSource, BindingSource)
        End Function

        ''' <summary>Moves to the new item row at the bottom (no data row yet) and focuses the grid.</summary>
        Public Sub NTSNuovo(Optional ByVal strUnused As String = "")
            If Not (_allowInsert AndAlso _enabled) Then Return
            Dim bs As BindingSource = Source()
            If bs Is Nothing Then Return
            GridControl.EndEdit()
            bs.EndEdit()
            Focus()
            nPosizioneNuovo = bs.Position
            bNewItemRow = True
            colNuovaRiga = FocusedColumn
            ' First the event, whose save may reset the rows and so bring back a current cell.
            CheckFocusedRow()
            GridControl.CurrentCell = Nothing
        End Sub

        Private colNuovaRiga As GridColumn

        ''' <summary>
        ''' On the new item row, a typed character goes into the column focused before Nuovo, else the
        ''' first editable text column, and makes the row.
        ''' </summary>
        Friend Function NuovaRigaDaTasto(ByVal ch As Char) As Boolean
            If Not bNewItemRow OrElse Char.IsControl(ch) OrElse GridControl Is Nothing Then Return False
            Dim bScrivibile As Func(Of GridColumn, Boolean) = Function(c) c IsNot Nothing AndAlso c.Visible AndAlso TypeOf c.GridCol Is DataGridViewTextBoxColumn AndAlso Not c.GridCol.ReadOnly
            Dim col As GridColumn = If(bScrivibile(colNuovaRiga), colNuovaRiga,
                Columns.OrderBy(Function(x) If(x.VisibleIndex < 0, Integer.MaxValue, x.VisibleIndex)).FirstOrDefault(bScrivibile))
            If col Is Nothing Then Return False
            SetFocusedRowCellValue(col, ch.ToString)
            Dim nRow As Integer = FocusedRowHandle
            If nRow < 0 OrElse nRow >= GridControl.Rows.Count Then Return True
            GridControl.CurrentCell = GridControl.Rows(nRow).Cells(col.GridCol.Index)
            GridControl.BeginEdit(False)
            Dim tb As TextBox = TryCast(GridControl.EditingControl, TextBox)
            If tb IsNot Nothing Then tb.SelectionStart = tb.TextLength
            Return True
        End Function

        ''' <summary>Enters a value into a column of the focused row; on the new item row this makes the row.</summary>
        Public Sub SetFocusedRowCellValue(ByVal col As GridColumn, ByVal value As Object)
            Dim bs As BindingSource = Source()
            If bs Is Nothing OrElse col Is Nothing Then Return
            If bNewItemRow Then
                bSospeso = True
                Try
                    Dim drv As DataRowView = DirectCast(bs.AddNew(), DataRowView)
                    drv(col.FieldName) = value
                    bs.EndEdit()
                    For i As Integer = 0 To bs.Count - 1
                        If DirectCast(bs(i), DataRowView).Row Is drv.Row Then bs.Position = i
                    Next
                Finally
                    bSospeso = False
                End Try
                bNewItemRow = False
                nFocusedRow = FocusedRowHandle
            Else
                Dim dr As DataRow = NTSGetCurrentDataRow()
                If dr Is Nothing Then Return
                GridControl.EndEdit()
                bs.EndEdit()
                dr(col.FieldName) = value
            End If
            If GridControl IsNot Nothing Then GridControl.Refresh()
        End Sub

        ''' <summary>Deletes the current row after confirmation; the row stays as Deleted until saved.</summary>
        Public Function NTSDeleteRigaCorrente(ByVal dc As BindingSource, ByVal bAsk As Boolean, ByRef drNew As DataRow) As Boolean
            drNew = Nothing
            If bNewItemRow Then
                LasciaNuovaRiga()
                Return False
            End If
            If Not (_allowDelete AndAlso _enabled) OrElse dc Is Nothing OrElse dc.Current Is Nothing Then Return False
            If bAsk AndAlso oMenu IsNot Nothing Then
                If oMenu.App.MsgBoxInfoYesNo_DefNo(oMenu.App.Tr(Me, 0, "Cancellare la riga corrente?")) = DialogResult.No Then Return False
            End If
            dc.EndEdit()
            bSospeso = True
            Try
                dc.RemoveCurrent()
            Finally
                bSospeso = False
            End Try
            If dc.Current IsNot Nothing Then drNew = DirectCast(dc.Current, DataRowView).Row
            CheckFocusedRow()
            Return True
        End Function

        ''' <summary>Before a restore: closes the edit in progress; False when there is no row.</summary>
        Public Function NTSRipristinaRigaCorrenteBefore(ByVal dc As BindingSource) As Boolean
            If bNewItemRow Then
                LasciaNuovaRiga()
                Return False
            End If
            If dc Is Nothing OrElse dc.Current Is Nothing Then Return False
            dc.EndEdit()
            Return True
        End Function

        Public Sub NTSRipristinaRigaCorrenteAfter()
            If GridControl IsNot Nothing Then GridControl.Refresh()
            CheckFocusedRow()
        End Sub
    End Class

    ''' <summary>
    ''' The cell of a check column: ticked exactly when it holds the column's check value (TrueValue),
    ''' storing the column's two values, each tick committed at once. Mono's own check box cell
    ''' reads and writes only Boolean values.
    ''' </summary>
    Public Class NTSCheckCell
        Inherits DataGridViewCheckBoxCell

        Protected Overrides Function GetValue(ByVal rowIndex As Integer) As Object
            Return Convert.ToString(MyBase.GetValue(rowIndex)) = Convert.ToString(TrueValue)
        End Function

        Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle,
                                                      ByVal formattedValueTypeConverter As TypeConverter, ByVal valueTypeConverter As TypeConverter) As Object
            Return If(CBool(formattedValue), TrueValue, FalseValue)
        End Function

        Protected Overrides Sub OnContentClick(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnContentClick(e)
            If IsInEditMode Then DataGridView.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Protected Overrides Sub OnKeyUp(ByVal e As KeyEventArgs, ByVal rowIndex As Integer)
            MyBase.OnKeyUp(e, rowIndex)
            If IsInEditMode Then DataGridView.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub
    End Class

    ''' <summary>A grid column with the host's settings: caption, editor kind, length, zoom.</summary>
    Public Class NTSGridColumn
        Inherits GridColumn
        Public Property Enabled As Boolean = True
        Public Property NTSForzaVisZoom As Boolean
        Public Property NTSRepositoryComboBox As Object
        Public Property NTSRepositoryItemCheck As Object
        Public Property NTSRepositoryItemMemo As Object
        Public Property NTSRepositoryItemText As Object
        Public Property NTSFormat As String = ""
        Public Property MaxLength As Integer
        Public Property ZoomName As String = ""
        Friend CheckValue As String
        Friend UnCheckValue As String
        Friend ComboSource As Object
        Friend ComboValue As String
        Friend ComboDisplay As String

        Public Sub NTSSetParamCHK(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal strCheck As String, ByVal strUnCheck As String)
            Caption = strCaption
            CheckValue = strCheck
            UnCheckValue = strUnCheck
        End Sub
        Public Sub NTSSetParamCMB(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal oSource As Object, ByVal strDisplay As String, ByVal strValue As String)
            Caption = strCaption
            ComboSource = oSource
            ComboDisplay = strDisplay
            ComboValue = strValue
        End Sub
        Public Sub NTSSetParamDATA(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal bAllowEmpty As Boolean)
            Caption = strCaption
            NTSFormat = "d"
        End Sub
        Public Sub NTSSetParamNUM(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal strFormat As String, ByVal nDigits As Integer, ByVal dMin As Double, ByVal dMax As Double)
            Caption = strCaption
            NTSFormat = strFormat
        End Sub
        ''' <summary>Numeric code of a host table (decoded by the host's zoom).</summary>
        Public Sub NTSSetParamNUMTabe(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal nTable As Integer)
            Caption = strCaption
        End Sub
        Public Sub NTSSetParamSTR(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal nMaxLen As Integer, ByVal bAllowEmpty As Boolean)
            Caption = strCaption
            MaxLength = nMaxLen
        End Sub
        ''' <summary>String code of a host table (decoded by the host's zoom).</summary>
        Public Sub NTSSetParamSTRTabe(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal nTable As Integer, ByVal bAllowEmpty As Boolean)
            Caption = strCaption
        End Sub
        Public Sub NTSSetParamZoom(ByVal strZoom As String)
            ZoomName = strZoom
        End Sub
    End Class
End Namespace
