' Stand-in for the host's NTS* controls (the host's control library over DevExpress). Each is a
' real Windows Forms control with the members the module's files call.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls

Namespace SytaVan

    Public Class NTSPanel
        Inherits Panel
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property NTSActiveTrasparency As Boolean
        Public Shadows Property BorderStyle As BorderStyles
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class NTSGroupBox
        Inherits GroupBox
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceCaption As New DevExpress.Utils.AppearanceObject
        Public Property ShowCaption As Boolean = True
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class NTSLabel
        Inherits Label
        Public Property NTSDbField As String = ""
        Public Property Tooltip As String = ""
    End Class

    Public Class NTSButton
        Inherits Button
        Public Property ImagePath As String = ""
        Public Property ImageText As String = ""
        Public Property NTSContextMenu As ContextMenuStrip
    End Class

    Public Class NTSTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Public Property SelectedTabPage As TabPage
            Get
                Return SelectedTab
            End Get
            Set(ByVal value As TabPage)
                SelectedTab = value
            End Set
        End Property
        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(ByVal value As Integer)
                SelectedIndex = value
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class NTSTabPage
        Inherits DevExpress.XtraTab.XtraTabPage
        Public Property Enable As Boolean = True
    End Class

    ''' <summary>
    ''' Text editors: EditValue is the text. OldEditValue is the value before the current one: while
    ''' an edit is pending, the value it started from; once validated (or set by the code while the
    ''' field is not being edited), the value it replaced, so a refused value can go back.
    ''' </summary>
    Public Class NTSTextBox
        Inherits TextBox
        Private _old As Object
        Private _prev As String = ""
        Private _valid As String = ""
        Public ReadOnly Property Properties As New RepositoryItem
        Public Property NTSDbField As String = ""
        Public Property NTSForzaVisZoom As Boolean
        Public Property NTSOldValue As String = ""
        Public Property NTSFormat As String = ""
        Public Property Caption As String = ""

        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing, "", value.ToString)
            End Set
        End Property

        Public ReadOnly Property OldEditValue As Object
            Get
                If Text <> _valid Then Return _valid
                Return _old
            End Get
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Not Focused Then
                _old = _prev
                _valid = Text
            End If
            _prev = Text
            MyBase.OnTextChanged(e)
        End Sub
        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            _valid = Text
            MyBase.OnEnter(e)
        End Sub
        Protected Overrides Sub OnValidated(ByVal e As EventArgs)
            MyBase.OnValidated(e)
            If Text <> _valid Then
                _old = _valid
                _valid = Text
            End If
        End Sub

        ''' <summary>String field: caption, maximum length (0 none), empty allowed.</summary>
        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal nMaxLen As Integer, Optional ByVal bAllowEmpty As Boolean = True)
            Caption = strCaption
            MaxLength = If(nMaxLen > 0, nMaxLen, 32767)
        End Sub
        ''' <summary>Numeric field: caption, format, digits, range.</summary>
        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal strFormat As String, ByVal nDigits As Integer, ByVal dMin As Double, ByVal dMax As Double)
            Caption = strCaption
            NTSFormat = strFormat
            MaxLength = nDigits + If(dMin < 0, 1, 0)
        End Sub
        ''' <summary>Date field: caption, empty allowed.</summary>
        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal bAllowEmpty As Boolean)
            Caption = strCaption
        End Sub
    End Class

    Public Class NTSTextBoxStr
        Inherits NTSTextBox
        Public Property TextStr As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property
    End Class

    Public Class NTSTextBoxNum
        Inherits NTSTextBox
        Public Sub New()
            TextAlign = HorizontalAlignment.Right
        End Sub
        Public Property TextInt As Integer
            Get
                Return NTSCInt(Text)
            End Get
            Set(ByVal value As Integer)
                Text = value.ToString
            End Set
        End Property
        Public Property TextDec As Decimal
            Get
                Return NTSCDec(Text)
            End Get
            Set(ByVal value As Decimal)
                Text = value.ToString
            End Set
        End Property
    End Class

    Public Class NTSTextBoxData
        Inherits NTSTextBox
    End Class

    ''' <summary>A check edit in radio style: radio buttons in one container exclude each other.</summary>
    Public Class NTSRadioButton
        Inherits RadioButton
        ''' <summary>The check edit shows the caption and font of its editor settings.</summary>
        Protected Overrides Sub OnCreateControl()
            If Properties.Caption <> "" Then
                Text = Properties.Caption
                AutoSize = True
            End If
            If Properties.Appearance.Font IsNot Nothing Then Font = Properties.Appearance.Font
            MyBase.OnCreateControl()
        End Sub
        Public ReadOnly Property Properties As New RepositoryItem
        Public Property NTSCheckValue As String = "S"
        Public Property Caption As String = ""
        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(ByVal value As Object)
                Checked = CBool(value)
            End Set
        End Property
        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal strCheckValue As String)
            Caption = strCaption
            NTSCheckValue = strCheckValue
        End Sub
        ''' <summary>The check edit shows the caption of its Properties.</summary>
        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            If Text = "" Then Text = Properties.Caption
        End Sub
        ''' <summary>
        ''' The options of one frame (the group box around them) exclude each other; the options outside
        ''' any frame are one choice on the whole form, across its panels and tab pages.
        ''' </summary>
        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            If Checked Then Uncheck(Group(Me), Group(Me))
            MyBase.OnCheckedChanged(e)
        End Sub
        Private Shared Function Group(ByVal c As Control) As Control
            Do While c.Parent IsNot Nothing
                c = c.Parent
                If TypeOf c Is GroupBox Then Exit Do
            Loop
            Return c
        End Function
        Private Sub Uncheck(ByVal c As Control, ByVal oGroup As Control)
            For Each o As Control In c.Controls
                If TypeOf o Is NTSRadioButton AndAlso o IsNot Me AndAlso Group(o) Is oGroup Then CType(o, NTSRadioButton).Checked = False
                Uncheck(o, oGroup)
            Next
        End Sub
    End Class

    Public Class NTSCheckBox
        Inherits CheckBox
        ''' <summary>The check edit shows the caption and font of its editor settings.</summary>
        Protected Overrides Sub OnCreateControl()
            If Properties.Caption <> "" Then
                Text = Properties.Caption
                AutoSize = True
            End If
            If Properties.Appearance.Font IsNot Nothing Then Font = Properties.Appearance.Font
            MyBase.OnCreateControl()
        End Sub
        Public ReadOnly Property Properties As New RepositoryItem
        Public Property NTSCheckValue As String = "S"
        Public Property NTSUnCheckValue As String = "N"
        Public Property Caption As String = ""
        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(ByVal value As Object)
                Checked = CBool(value)
            End Set
        End Property
        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal strCheckValue As String, Optional ByVal strUnCheckValue As String = "N")
            Caption = strCaption
            NTSCheckValue = strCheckValue
            NTSUnCheckValue = strUnCheckValue
        End Sub
    End Class

    ''' <summary>A drop-down list bound through DataSource, ValueMember and DisplayMember.</summary>
    Public Class NTSComboBox
        Inherits ComboBox
        Public ReadOnly Property Properties As New RepositoryItem
        Public Property NTSDbField As String = ""
        Public Property Caption As String = ""
        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub
        Public Sub NTSSetParam(ByVal strCaption As String)
            Caption = strCaption
        End Sub
        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String)
            Caption = strCaption
        End Sub
    End Class

    Public Class NTSBar
        Inherits DevExpress.XtraBars.Bar
        ''' <summary>Tooltips of the items: each button shows its caption.</summary>
        Public Sub NTSSetToolTip()
            If Strip Is Nothing Then Return
            For Each oItem As ToolStripItem In Strip.Items
                oItem.ToolTipText = oItem.Text
            Next
        End Sub
    End Class

    Public Class NTSBarManager
        Inherits DevExpress.XtraBars.BarManager
    End Class

    Public Class NTSBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem
        Public Property GlyphPath As String = ""
    End Class

    Public Class NTSBarMenuItem
        Inherits DevExpress.XtraBars.BarButtonItem
        Public Property GlyphPath As String = ""
        Public Property NTSIsCheckBox As Boolean
    End Class

    Public Class NTSBarSubItem
        Inherits DevExpress.XtraBars.BarSubItem
        Public Property GlyphPath As String = ""
    End Class
End Namespace
