' Stand-in for the DevExpress control suite (XtraEditors, XtraBars, XtraGrid, XtraTab, Utils),
' which cannot be had here. Thin layers over Windows Forms with only the members the module's
' files call; designer properties that only hold a value are plain properties.
Imports System.ComponentModel

Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum
    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseImage As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property WordWrap As WordWrap
    End Class

    Public Class AppearanceObject
        ''' <summary>
        ''' Setting BackColor, ForeColor or Font here leaves the matching Options flag as it was,
        ''' unlike DevExpress, where setting such a property also sets its Use option to True; a
        ''' caller that needs the flag must set it itself.
        ''' </summary>
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property GradientMode As Drawing2D.LinearGradientMode
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Enum LookAndFeelStyle
        Flat
        UltraFlat
        Style3D
        Office2003
        Skin
    End Enum
    Public Class UserLookAndFeel
        Public Property Style As LookAndFeelStyle
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum CheckStyles
        Standard = 0
        Radio = 1
    End Enum
    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
    End Enum
    Public Enum ButtonPredefines
        Ellipsis
        Combo
    End Enum
    Public Enum TextEditStyles
        Standard
        HideTextEditor
        DisableTextEditor
    End Enum
    Public Class EditorButton
        Public Property Kind As ButtonPredefines = ButtonPredefines.Ellipsis
        Public Sub New()
        End Sub
        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    ''' <summary>The editor settings a control or grid column keeps ("Properties").</summary>
    Public Class RepositoryItem
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New DevExpress.Utils.AppearanceObject
        Public Property AutoHeight As Boolean = True
        Public Property Caption As String = ""
        Public Property CheckStyle As DevExpress.XtraEditors.Controls.CheckStyles
        Public Property MaxLength As Integer
        Public Property DropDownRows As Integer
        Public Property TextEditStyle As DevExpress.XtraEditors.Controls.TextEditStyles
        Public ReadOnly Property Buttons As New List(Of DevExpress.XtraEditors.Controls.EditorButton)
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars
    Public Enum BarDockStyle
        None
        Top
        Bottom
        Left
        Right
    End Enum
    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum

    Public Class BarShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(ByVal key As Keys)
            Me.Key = key
        End Sub
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub
    End Class
    Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemClickEventArgs)

    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean
        Public Sub New(ByVal item As BarItem, Optional ByVal beginGroup As Boolean = False)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
    End Class

    ''' <summary>A toolbar command; shown as a ToolStrip item once the manager lays its bars out.</summary>
    Public Class BarItem
        Inherits Component
        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visible As Boolean = True
        Private _glyph As Image
        Friend ToolItem As ToolStripItem
        Public Property Id As Integer
        Public Property Name As String = ""
        Public Property ItemShortcut As BarShortcut
        Public Property PaintStyle As BarItemPaintStyle
        Public Event ItemClick As ItemClickEventHandler

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = value
                If ToolItem IsNot Nothing Then ToolItem.Text = value
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                If ToolItem IsNot Nothing Then ToolItem.Enabled = value
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                If ToolItem IsNot Nothing Then ToolItem.Visible = value
            End Set
        End Property
        Public Property Glyph As Image
            Get
                Return _glyph
            End Get
            Set(ByVal value As Image)
                _glyph = value
                If ToolItem IsNot Nothing Then ToolItem.Image = value
            End Set
        End Property

        ''' <summary>Raises ItemClick as a click of the user does, when the item is usable.</summary>
        Public Sub PerformClick()
            If _enabled AndAlso _visible Then RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarSubItem
        Inherits BarItem
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean
        Public Property DisableClose As Boolean
        Public Property DrawDragBorder As Boolean
        Public Property UseWholeRow As Boolean
    End Class

    Public Class Bar
        Public Property BarName As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle
        Public Property Text As String = ""
        Public ReadOnly Property OptionsBar As New BarOptions
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
        Friend Strip As ToolStrip
    End Class

    ''' <summary>Space the designer reserves for docked bars; the bars themselves are ToolStrips.</summary>
    Public Class BarDockControl
        Inherits Control
        Public Sub New()
            ' This stub's dock control is always hidden and holds nothing, because EndInit adds
            ' each bar as a ToolStrip straight to the form, unlike DevExpress, where the dock
            ' controls hold the bars docked on their side of the form.
            Visible = False
        End Sub
    End Class

    ''' <summary>
    ''' Lays its bars out as ToolStrips on its form when initialisation ends, and raises an item's
    ''' ItemClick for its shortcut key while the form has focus.
    ''' </summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Public Property AllowCustomization As Boolean
        Public Property MaxItemId As Integer
        Public ReadOnly Property Bars As New List(Of Bar)
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public Property Form As Control

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Form Is Nothing Then Return
            For Each oBar As Bar In Bars
                If oBar.Strip IsNot Nothing Then Continue For
                ' Only a bar docked Bottom goes to the bottom: Left, Right and None bars all
                ' become strips at the top here, unlike DevExpress, which docks Left and Right
                ' bars on those sides of the form.
                oBar.Strip = New ToolStrip With {.Name = oBar.BarName, .LayoutStyle = ToolStripLayoutStyle.Flow, .Dock = If(oBar.DockStyle = BarDockStyle.Bottom, DockStyle.Bottom, DockStyle.Top)}
                AddLinks(oBar.Strip.Items, oBar.LinksPersistInfo, False)
                Form.Controls.Add(oBar.Strip)
                ' Without their glyphs the captions may need more than one row: the form grows by
                ' the extra rows and its other controls move down.
                Dim nExtra As Integer = oBar.Strip.GetPreferredSize(New Size(Form.ClientSize.Width, 0)).Height - 25
                If nExtra > 0 AndAlso oBar.DockStyle = BarDockStyle.Top AndAlso TypeOf Form Is Form Then
                    For Each c As Control In Form.Controls
                        If c.Dock = DockStyle.None Then c.Top += nExtra
                    Next
                    DirectCast(Form, Form).ClientSize = New Size(Form.ClientSize.Width, Form.ClientSize.Height + nExtra)
                End If
            Next
            Dim frm As Form = TryCast(Form, Form)
            If frm IsNot Nothing Then
                frm.KeyPreview = True
                AddHandler frm.KeyDown, AddressOf Form_KeyDown
            End If
        End Sub

        Private Sub AddLinks(ByVal target As ToolStripItemCollection, ByVal links As List(Of LinkPersistInfo), ByVal bMenu As Boolean)
            For Each oLink As LinkPersistInfo In links
                Dim oItem As BarItem = oLink.Item
                If oLink.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator)
                Dim oSub As BarSubItem = TryCast(oItem, BarSubItem)
                Dim oTool As ToolStripItem
                If oSub IsNot Nothing Then
                    Dim oDrop As New ToolStripDropDownButton(oSub.Caption)
                    AddLinks(oDrop.DropDownItems, oSub.LinksPersistInfo, True)
                    oTool = oDrop
                ElseIf bMenu Then
                    oTool = New ToolStripMenuItem(oItem.Caption)
                Else
                    oTool = New ToolStripButton(oItem.Caption)
                End If
                oTool.Name = oItem.Name
                oTool.Enabled = oItem.Enabled
                oTool.Visible = oItem.Visible
                oTool.Image = oItem.Glyph
                If oSub Is Nothing Then AddHandler oTool.Click, Sub() oItem.PerformClick()
                oItem.ToolItem = oTool
                target.Add(oTool)
            Next
        End Sub

        Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            For Each oItem As BarItem In Items
                If oItem.ItemShortcut IsNot Nothing AndAlso oItem.ItemShortcut.Key = e.KeyData Then
                    e.Handled = True
                    oItem.PerformClick()
                    Return
                End If
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTab
    Public Class XtraTabPage
        Inherits TabPage
    End Class
End Namespace

Namespace DevExpress.XtraGrid
    Public Enum ColumnFilterMode
        Value
        DisplayText
    End Enum
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum
    Public Enum GroupFooterShowMode
        Hidden
        VisibleIfExpanded
        VisibleAlways
    End Enum
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ShowFilterPanelMode
        [Default]
        ShowAlways
        Never
    End Enum
    ''' <summary>A view of a grid: the grid stand-in's NTSGridView derives from it.</summary>
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String = ""
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
        Public Sub New(ByVal nPrev As Integer, ByVal nNew As Integer)
            PrevFocusedRowHandle = nPrev
            FocusedRowHandle = nNew
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowSort As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property [ReadOnly] As Boolean
    End Class
    Public Class OptionsColumnFilter
        Public Property AllowFilter As Boolean = True
    End Class
    ''' <summary>A grid column: the grid stand-in's NTSGridColumn derives from it.</summary>
    Public Class GridColumn
        Inherits Component
        Private _caption As String = ""
        Private _visible As Boolean = True
        ''' <summary>The grid column that shows this column once the grid is bound.</summary>
        Friend GridCol As DataGridViewColumn
        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = value
                If GridCol IsNot Nothing Then GridCol.HeaderText = value
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                If GridCol IsNot Nothing Then GridCol.Visible = value
            End Set
        End Property
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer = 75
        Public Property Tag As Object
        Public Property FilterMode As DevExpress.XtraGrid.ColumnFilterMode
        Public ReadOnly Property AppearanceCell As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
    End Class
End Namespace
