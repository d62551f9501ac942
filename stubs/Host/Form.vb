' Stand-in for the host's base form of child programs (FRM__CHIL).
Imports System.ComponentModel

Namespace SytaVan

    ''' <summary>A component the designers initialise and nothing else uses.</summary>
    Public Class NTSComponent
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Base form of the host's child programs: raises ActivatedFirst on the first activation,
    ''' previews keys so the forms' own KeyDown handlers see Enter and F5, creates forms by name
    ''' (NTSNewFormModal) and gives the settings the host applies to every control.
    ''' </summary>
    Public Class FRM__CHIL
        Inherits Form
        Public oApp As CLE__APP
        Public oMenu As CLE__MENU
        Public DittaCorrente As String = ""
        Public GctlTipoDoc As String = ""
        Public NTSScript As INT__SCRIPT
        Public bRemoting As Boolean
        Public strRemoteServer As String = ""
        Public strRemotePort As String = ""
        Public NTSLastControlFocussed As Control
        Public dttSmartArt As New NTSComponent
        Public frmAuto As New NTSComponent
        Public frmPopup As New NTSComponent
        Private bActivated As Boolean

        Public Event ActivatedFirst As EventHandler

        ''' <summary>
        ''' Test hook: answers for modal forms by form name. When a form of that name is shown, the
        ''' next answer runs on it (it sets the fields and confirms or cancels).
        ''' </summary>
        Public Shared ReadOnly ModalAnswers As New Dictionary(Of String, Queue(Of Action(Of Form)))

        Public Shared Sub AnswerModal(ByVal strForm As String, ByVal answer As Action(Of Form))
            If Not ModalAnswers.ContainsKey(strForm) Then ModalAnswers(strForm) = New Queue(Of Action(Of Form))
            ModalAnswers(strForm).Enqueue(answer)
        End Sub

        Public Sub New()
            KeyPreview = True
            StartPosition = FormStartPosition.CenterScreen
        End Sub

        Protected Overrides Sub OnActivated(ByVal e As EventArgs)
            MyBase.OnActivated(e)
            RaiseActivatedFirst()
        End Sub

        Private Sub RaiseActivatedFirst()
            If bActivated Then Return
            bActivated = True
            RaiseEvent ActivatedFirst(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Shown also counts as the first activation: without a window manager (Xvfb) X11 does not
        ''' always activate a new window.
        ''' </summary>
        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            MyBase.OnShown(e)
            RaiseActivatedFirst()
            Dim q As Queue(Of Action(Of Form)) = Nothing
            If Modal AndAlso ModalAnswers.TryGetValue(Name, q) AndAlso q.Count > 0 Then
                q.Dequeue()(Me)
                If Visible Then Close()
            End If
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            ' F1 opens the host's help, which is not part of this module: it is recorded and said.
            If e.KeyCode = Keys.F1 AndAlso Not e.Handled AndAlso oMenu IsNot Nothing Then
                e.Handled = True
                oMenu.ChildrenRun.Add("GUIDA " & Name)
                oApp.MsgBoxInfo("Guida del gestionale su '" & Text & "': non fa parte di questo modulo.")
            End If
            If e.Handled Then e.SuppressKeyPress = True
        End Sub

        ''' <summary>The host's forms call the string functions Left and Right unqualified.</summary>
        Public Shadows Function Left(ByVal str As String, ByVal nLen As Integer) As String
            Return Strings.Left(str, nLen)
        End Function
        Public Shadows Function Right(ByVal str As String, ByVal nLen As Integer) As String
            Return Strings.Right(str, nLen)
        End Function

        Public Overridable Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)
        End Sub

        Public Function IsMyThrowRemoteEvent() As Boolean
            Return True
        End Function

        Public Sub InitControlsBeginEndInit(ByVal oForm As Form, ByVal bEnd As Boolean)
            If bEnd Then oForm.ResumeLayout() Else oForm.SuspendLayout()
        End Sub

        Public Function NTSScriptExec(ByVal strEvent As String, ByVal oForm As Object, Optional ByVal oParam As Object = Nothing) As Object
            If NTSScript Is Nothing Then Return Nothing
            Return NTSScript.Exec(strEvent, oForm, oParam)
        End Function

        ''' <summary>The host's per-user control rules: none are defined in the stand-in.</summary>
        Public Sub GctlSetRoules()
        End Sub

        ''' <summary>The host's per-user default values: none are defined in the stand-in.</summary>
        Public Sub GctlApplicaDefaultValue(Optional ByVal bOnlyEmpty As Boolean = False)
        End Sub

        ''' <summary>
        ''' Shows a control or toolbar item and enables it (the host's per-user rules, which could
        ''' keep it disabled, are not in the stand-in; the callers pass True or False alike).
        ''' </summary>
        Public Sub GctlSetVisEnab(ByVal oCtrl As Object, ByVal bFlag As Boolean)
            If TypeOf oCtrl Is Control Then
                DirectCast(oCtrl, Control).Visible = True
                DirectCast(oCtrl, Control).Enabled = True
            ElseIf TypeOf oCtrl Is DevExpress.XtraBars.BarItem Then
                DirectCast(oCtrl, DevExpress.XtraBars.BarItem).Visible = True
                DirectCast(oCtrl, DevExpress.XtraBars.BarItem).Enabled = True
            End If
        End Sub

        ''' <summary>Runs the validation of the control being edited, as leaving it would.</summary>
        Public Sub ValidaLastControl()
            Dim c As Control = ActiveControl
            While TypeOf c Is ContainerControl AndAlso DirectCast(c, ContainerControl).ActiveControl IsNot Nothing
                c = DirectCast(c, ContainerControl).ActiveControl
            End While
            If c Is Nothing Then Return
            NTSLastControlFocussed = c
            ' Mono's ContainerControl.Validate does nothing: the control's own validation runs here.
            Dim oArgs As New System.ComponentModel.CancelEventArgs
            Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
            GetType(Control).GetMethod("OnValidating", flags).Invoke(c, New Object() {oArgs})
            If Not oArgs.Cancel Then GetType(Control).GetMethod("OnValidated", flags).Invoke(c, New Object() {EventArgs.Empty})
        End Sub

        Public Sub NTSDisableEnterComeTab()
        End Sub

        Public Function CanExecuteDitt(ByVal strDitta As String, ByVal bShowMsg As Boolean) As Boolean
            Return True
        End Function

        ''' <summary>Creates a form of this module by name.</summary>
        Public Function NTSNewFormModal(ByVal strName As String) As Form
            Dim t As Type = Me.GetType.Assembly.GetType("SytaVan." & strName, False, True)
            If t Is Nothing Then t = GetType(FRM__CHIL).Assembly.GetType("SytaVan." & strName, False, True)
            Return DirectCast(Activator.CreateInstance(t), Form)
        End Function

        ''' <summary>The host's standard zoom on the focused field is a host program: it says so.</summary>
        Public Sub NTSCallStandardZoom()
            Dim strField As String = If(ActiveControl IsNot Nothing, ActiveControl.Name, "")
            oMenu.ChildrenRun.Add("ZOOM " & strField)
            oApp.MsgBoxInfo("Zoom standard del gestionale su '" & strField & "': non fa parte di questo modulo.")
        End Sub
    End Class
End Namespace
