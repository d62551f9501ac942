' A lookup dialog that searches elaboration records by description and, optionally, by year. It
' shows the results in a grid and passes the ID of the chosen row back to a CLEPEM770 entity. Init
' must run first to set the menu, app and company and to build the controls. InitEntity must
' follow before the form loads, because Load writes to the entity. Load marks the choice as
' cancelled, so any way of closing other than cmdSeleziona leaves bSeceAnnullato True. The
' optimistic-search checkbox is saved between sessions through the menu's bus settings.
Option Strict Off
Option Explicit On


Partial Public Class FRMPESECE

  ''' <summary>
  ''' Entity that runs the search and receives the outcome in lSeceIDElab and bSeceAnnullato; it is
  ''' set by InitEntity.
  ''' </summary>
  Public oCleM770 As CLEPEM770

  Public oCallParams As CLE__CLDP

  ''' <summary>
  ''' Filled by SelezionaDati on each search; only its CURIGHE table is bound to the grid.
  ''' </summary>
  Public dsSece As DataSet
  Public dcSece As New System.Windows.Forms.BindingSource


  ''' <summary>
  ''' A non-empty Ditta overrides the app's current company. InitializeComponent is called here, so
  ''' this must run once before the form is shown.
  ''' </summary>
  Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, _
                       Optional ByVal Ditta As String = "", _
                       Optional ByRef SharedControls As CLE__EVNT = Nothing _
                       ) As Boolean

    oMenu = Menu
    oApp = oMenu.App
    oCallParams = Param

    If Ditta <> "" Then
      DittaCorrente = Ditta
    Else
      DittaCorrente = oApp.Ditta
    End If

    GctlTipoDoc = ""


    '----------------------------------------
    '----------------------------------------
    '----------------------------------------
    InitializeComponent()


    ' The designed size becomes the floor, so the dialog can grow but not shrink.
    MinimumSize = Size

    Return True

  End Function

  Public Overridable Sub InitControls()

    'eseguo operazioni senza gestire gli eventi
    'DEVO METTERE END INIT
    InitControlsBeginEndInit(Me, False)

    Try

      '----------------------------------------

      grvSece.NTSSetParam(oMenu, "Zoom Certificazione unica")

      ' Numeric ID field with 9 digits, no decimals, range 0 to 999999999.
      cu_idelab.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130239853858593952, "ID Elaborazione"), "0", 9, 0, 999999999)

      cu_descriz.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130244205368480066, "Descrizione"), 255, True)

      cu_dataelab.NTSSetParamDATA(oMenu, oApp.Tr(Me, 130244205842531472, "Data elaborazione"), True)

      ' Rows can be neither inserted nor deleted from the grid.
      grvSece.NTSAllowDelete = False
      grvSece.NTSAllowUpdate = True
      grvSece.NTSAllowInsert = False
      grvSece.Enabled = False

      '----------------------------------------

      NTSScriptExec("InitControls", Me, Nothing)

    Catch ex As Exception


      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try

    'ripristino gli eventi
    InitControlsBeginEndInit(Me, True)

  End Sub


  '--------------------------------------------------------------------------------
  Public Overridable Overloads Sub InitEntity(ByRef cleM770 As CLEPEM770)

    oCleM770 = cleM770

    AddHandler oCleM770.RemoteEvent, AddressOf GestisciEventiEntity

  End Sub

  '--------------------------------------------------------------------------------
  Public Overridable Sub FRMPESECE_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    Try

      ' Set before anything else so that closing by any path other than selecting reports a
      ' cancel.
      oCleM770.bSeceAnnullato = True

      NTSDisableEnterComeTab()

      InitControls()

      ' The setting is stored as the text "-1" or "0", which CBool turns into True or False;
      ' FormClosing writes it back in the same form.
      ckOttimistico.Checked = CBool(oMenu.GetSettingBus("BSPESECE", "RECENT", ".", "Ottimistico", "0", " ", "0"))
      GctlSetRoules()

      GctlApplicaDefaultValue(False)

    Catch ex As Exception


      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try

  End Sub

  Public Overridable Sub FRMPESECE_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    Try


      oMenu.SaveSettingBus("BSPESECE", "RECENT", ".", "Ottimistico", IIf(ckOttimistico.Checked, "-1", "0").ToString, " ", "NS.", "SSS", "...")

    Catch ex As Exception


      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try

  End Sub

  Public Overridable Sub FRMPESECE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    Try

      ' Enter runs the default action: search while the grid is empty, otherwise select the
      ' current row.
      If e.KeyCode = Keys.Enter Then

        e.Handled = True

        If grvSece.RowCount = 0 Then
          cmdRicerca_Click(Me, Nothing)
        Else
          cmdSeleziona_Click(Me, Nothing)
        End If

      End If

    Catch ex As Exception


      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try

  End Sub

  '--------------------------------------------------------------------------------
  Public Overridable Sub ckOttimistico_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckOttimistico.CheckedChanged


    Try

      ' Empty or blank text is left alone, so it never turns into a lone "*" or "**"; turning the
      ' mode off adds nothing.
      If edDescriz.Text.Trim = "" Or Not ckOttimistico.Checked Then Return


      If Not Strings.Left(edDescriz.Text, 1) = "*" Then edDescriz.Text = "*" & edDescriz.Text
      If Not Strings.Right(edDescriz.Text, 1) = "*" Then edDescriz.Text = edDescriz.Text & "*"

    Catch ex As Exception


      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try


  End Sub

  '--------------------------------------------------------------------------------
  Public Overridable Sub ckAnno_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckAnno.CheckedChanged

    Try

      If ckAnno.Checked Then
        GctlSetVisEnab(edAnno, False)
        GctlSetVisEnab(lbAnno, False)
        GctlSetVisEnab(lbAnnobis, False)

        ' Defaults to the year before the current one.
        edAnno.Text = (Date.Now.Year - 1).ToString
        edAnno.Focus()

      Else
        ' Resets the year to 0, which the search treats as any year.
        edAnno.Text = "0"
        edAnno.Enabled = False
        lbAnno.Enabled = False
        lbAnnobis.Enabled = False
      End If
    Catch ex As Exception


      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try

  End Sub

  '--------------------------------------------------------------------------------
  Public Overridable Sub grSece_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grSece.MouseDoubleClick
    Try

      cmdSeleziona_Click(Me, Nothing)

    Catch ex As Exception


      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try
  End Sub
  Public Overridable Sub cmdRicerca_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRicerca.Click


    Try

      ValidaLastControl()

      ' Zero means any year and passes. Only a nonzero year below 1900 or above 2099 is rejected,
      ' and only while the period box is checked.
      If ckAnno.Checked And NTSCInt(edAnno.Text) <> 0 And (NTSCInt(edAnno.Text) < 1900 Or NTSCInt(edAnno.Text) > 2099) Then
        oApp.MsgBoxInfo(oApp.Tr(Me, 127791222142187500, "Attenzione!" & vbCrLf & "L'anno, se indicato, deve essere compreso fra 1900 e 2099."))
        edAnno.Focus()
        Return
      End If

      ' Wraps the text again so that text typed after the box was checked also gets wildcards; for
      ' example "abc" becomes "*abc*" and "*abc" becomes "*abc*".
      If ckOttimistico.Checked And edDescriz.Text.Trim <> "" Then
        If Strings.Left(edDescriz.Text, 1) <> "*" Then edDescriz.Text = "*" & edDescriz.Text
        If Strings.Right(edDescriz.Text, 1) <> "*" Then edDescriz.Text = edDescriz.Text & "*"
      End If

      oCleM770.SelezionaDati(edDescriz.Text, ckAnno.Checked, NTSCInt(edAnno.Text), dsSece)

      dcSece.DataSource = dsSece.Tables("CURIGHE")
      ' Accepting changes right after loading leaves the fresh rows unmarked as edits.
      dsSece.AcceptChanges()
      grSece.DataSource = dcSece

      If grvSece.RowCount > 0 Then
        ' Lets pending messages run so the grid shows the new rows before focus moves to its first
        ' row.
        Application.DoEvents()
        grvSece.Focus()
        grvSece.NTSMoveFirstRowColunn()
      Else
        oApp.MsgBoxInfo(oApp.Tr(Me, 127791222142968750, "La ricerca non ha restituito nessun risultato."))
        ' Focus is sent back only when the search button holds it, so the user can keep typing
        ' criteria.
        If cmdRicerca.Focused Then NTSLastControlFocussed.Focus()
      End If

    Catch ex As Exception


      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try

  End Sub

  '--------------------------------------------------------------------------------
  Public Overridable Sub cmdSeleziona_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSeleziona.Click

    Try


      ' Each guard stops the selection when there is no row to read, so the entity keeps its
      ' cancelled state.
      If grvSece.RowCount = 0 Then Return

      If dsSece.Tables.Count = 0 Then Return
      If dsSece.Tables(0).Rows.Count = 0 Then Return


      ' The ID comes from the cu_idelab column of the focused row. This is the only place where
      ' the cancel flag is cleared.
      oCleM770.lSeceIDElab = NTSCInt(grvSece.NTSGetCurrentDataRow()!cu_idelab)
      oCleM770.bSeceAnnullato = False
      Close()
    Catch ex As Exception


      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try


  End Sub

  '--------------------------------------------------------------------------------
  Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click

    Try

      ' Closes without touching the entity, so bSeceAnnullato stays True as set in Load.
      Close()

    Catch ex As Exception


      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

    End Try

  End Sub
End Class
