' Sets up the FRMPERIGH toolbar, the header edit fields and the two grids in one overridable pass.
' Toolbar images are file paths under oApp.ChildImageDir. Every caption goes through oApp.Tr with
' an Italian default text. Each control gets the NTSSetParam variant that fits its kind: numeric,
' string, check box, combo, date or table-linked, and the two grvPerc combos take their lists from
' DataTables built locally. After everything is configured, NTSScriptExec runs under the name
' "InitControls". Any exception outside the image block is handed to GestError.
Imports System.Data.SqlClient
Imports System.reflection
Imports System.Windows.Forms
Imports System

Imports SytaVan.CLN__STD
Imports SytaVan.CLN__STR
Imports SytaVan.CLN__SQL

Partial Public Class FRMPERIGH
    Inherits FRM__CHIL

    ''' <summary>
    ''' Because it is Overridable, a derived form can replace this setup or call it and then adjust
    ''' single controls afterwards.
    ''' </summary>
    Public Overridable Sub InitControls()

        Try

            ' The image assignments have their own Try with an empty Catch, so a failure here
            ' never stops the caption and grid setup below. It does skip every glyph after the
            ' failing one: if the save.gif line throws, restore through exit keep no image.
            Try
                ' Each glyph is a path made by appending a backslash and a file name to
                ' oApp.ChildImageDir, so the folder value must not already end with a separator.
                tlbNuovo.GlyphPath = oApp.ChildImageDir & "\new.gif"
                tlbSalva.GlyphPath = oApp.ChildImageDir & "\save.gif"
                tlbRipristina.GlyphPath = oApp.ChildImageDir & "\restore.gif"
                tlbCancella.GlyphPath = oApp.ChildImageDir & "\delete.gif"
                tlbZoom.GlyphPath = oApp.ChildImageDir & "\zoom.gif"
                tlbSelAll.GlyphPath = oApp.ChildImageDir & "\add_filter.gif"
                tlbDesAll.GlyphPath = oApp.ChildImageDir & "\del_filter.gif"

                tlbFrontespizio.GlyphPath = oApp.ChildImageDir & "\RETAIL_modifica.gif"
                tlbAssegna.GlyphPath = oApp.ChildImageDir & "\accorpa.gif"
                tlbAggAnagrafiche.GlyphPath = oApp.ChildImageDir & "\RETAIL_traspunti_piccola.gif"
                tlbAggCodici.GlyphPath = oApp.ChildImageDir & "\elabora.gif"
                tlbApriAnagra.GlyphPath = oApp.ChildImageDir & "\Scheda02_GLEA.gif"
                tlbApriMovimenti.GlyphPath = oApp.ChildImageDir & "\doc_1.gif"

                tlbStrumenti.GlyphPath = oApp.ChildImageDir & "\options.gif"
                tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.gif"
                tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.gif"
            Catch ex As Exception
            End Try

            ' Runs after all glyphs are assigned, so the toolbar is complete when its tooltips are
            ' set.
            tlbMain.NTSSetToolTip()

            ' In the numeric setups the format string comes first, then a width and a lower and
            ' upper bound whose digit counts match. Here the width is 9 and the range is 0 to
            ' 999999999.
            edIdelab.NTSSetParam(oMenu, oApp.Tr(Me, 130670975958965182, "ID Certificazione Unica"), "0", 9, 0, 999999999)
            edDescriz.NTSSetParam(oMenu, oApp.Tr(Me, 130680360592156663, "Descrizione"), 255, True)

            ' Only edIdelab has NTSForzaVisZoom set to False. Several grid columns further down
            ' set it to True.
            edIdelab.NTSForzaVisZoom = False

            ' Builds the list for the cu_dtiposost combo. The cod column holds the stored code and
            ' val holds the visible text, as passed to NTSSetParamCMB.
            Dim dtInv As DataTable = New DataTable
            dtInv.Columns.Add("cod", GetType(String))
            dtInv.Columns.Add("val", GetType(String))
            ' The code for "Ordinaria" is a single space, not an empty string, so a stored value
            ' must be exactly " " to match this row.
            dtInv.Rows.Add(New Object() {" ", "Ordinaria"})
            dtInv.Rows.Add(New Object() {"A", "Annullamento"})
            dtInv.Rows.Add(New Object() {"S", "Sostituzione"})
            ' AcceptChanges marks the hand-added rows as unchanged, so the table holds no pending
            ' additions when it is bound.
            dtInv.AcceptChanges()

            ' Builds the list for the cu_dsesso combo in the same cod/val layout: "S" for a legal
            ' entity, "M" and "F" for the two sexes.
            Dim dtTipo As DataTable = New DataTable
            dtTipo.Columns.Add("cod", GetType(String))
            dtTipo.Columns.Add("val", GetType(String))
            dtTipo.Rows.Add(New Object() {"S", "Persona giuridica"})
            dtTipo.Rows.Add(New Object() {"M", "Maschio"})
            dtTipo.Rows.Add(New Object() {"F", "Femmina"})
            dtTipo.AcceptChanges()

            ' The columns from here up to grvRigh belong to grvPerc, whose caption names the
            ' percipient data.
            grvPerc.NTSSetParam(oMenu, oApp.Tr(Me, 130683184068732810, "DATI PERCIPIENTE"))
            ' xx_seleziona stores "S" when checked and "N" when not. Most check columns in this
            ' method use the same pair.
            xx_seleziona.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130674539873999309, "Seleziona"), "S", "N")
            cu_dprogr.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130673493623936395, "Progressivo"), "0", 9, 0, 999999999)

            cu_didinviosost.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130673494013032770, "Protocollo id invio"), 17, False)
            ' Right-aligns the protocol id text so it lines up like the numeric protocol
            ' progressive next to it.
            cu_didinviosost.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            cu_dprotsost.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130673494147051052, "Protocollo progressivo invio"), "0", 6, 0, 999999)
            ' The combo binds to dtInv by its "val" and "cod" columns. Those column names must
            ' stay as they were created above.
            cu_dtiposost.NTSSetParamCMB(oMenu, oApp.Tr(Me, 130673494604178713, "Codice"), dtInv, "val", "cod")

            ' cu_dconto uses the table-linked numeric setup, and xx_dconto beside it carries the
            ' account description.
            cu_dconto.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 130675187221007816, "Conto"), 3)
            xx_dconto.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130675187490416696, "Descrizione conto"), 0, True)

            cu_dcodfisdip.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130673495702885710, "Codice Fiscale"), 16, True)
            cu_dcognomedip.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130673498528380096, "Cognome/Denominazione"), 50, True)
            cu_dnomedip.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130673498693095073, "Nome"), 50, True)
            ' cu_dsesso reuses dtTipo, so "S" here means a legal entity. It does not mean the "S"
            ' used by the check columns.
            cu_dsesso.NTSSetParamCMB(oMenu, oApp.Tr(Me, 130673499317016007, "Sesso"), dtTipo, "val", "cod")
            cu_ddatnasc.NTSSetParamDATA(oMenu, oApp.Tr(Me, 130673499674598264, "Data di nascita"), True)
            cu_dcitnasc.NTSSetParamSTR(oMenu, oApp.Tr(Me, 131014864895359652, "Città di nascita"), 50, True)
            cu_dpronasc.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130673499997358755, "Provincia di nascita"), 2, True)

            cu_dcateg.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130674280823593920, "Categoria particolare dipendente/percettore"), 2, True)
            ' This is the narrowest range in the header: one digit, limited to values 1 through 8.
            cu_deventi.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130674284165369016, "Eventi eccezionali dipendente/percettore"), "0", 1, 1, 8)
            cu_dcomune14.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130674284895258101, "Comune domicilio fiscale al 01/01/14"), 50, True)
            cu_dprov14.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130674285309604160, "Provincia domicilio fiscale al 01/01/14"), 2, True)
            ' The fiscal-domicile municipality codes for both dates use the table-linked string
            ' setup with the same table argument.
            cu_dcodcomu14.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 130674285501419101, "Codice comune domicilio fiscale al 01/01/14"), 307, True)
            cu_dcomune15.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130674288199795559, "Comune domicilio fiscale al 01/01/15"), 50, True)
            cu_dprov15.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130674288224767387, "Provincia domicilio fiscale al 01/01/15"), 2, True)
            cu_dcodcomu15.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 130674288246976495, "Codice comune domicilio fiscale al 01/01/15"), 307, True)
            cu_dcodfisrapp.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130674308619370171, "Codice Fiscale legale rappresentante"), 16, True)
            cu_dcodfisest.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130674309099683755, "Codice identificativo Fiscale estero"), 25, True)
            cu_dcitest.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130674309396410637, "Località di residenza estera"), 100, True)
            cu_dindirest.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130674309780357111, "Indirizzo di residenza estero"), 100, True)
            cu_dcodstatest.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130674311752015910, "Codice stato estero"), "0", 4, 0, 9999)

            ' Unlike the other check columns, cu_dflag stores "1" and "0" rather than "S" and "N".
            ' Code reading this field must compare against those values.
            cu_dflag.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130683062637960553, "Flag conferma"), "1", "0")
            cu_dschumacker.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130979490107994703, "Non residenti Schumacker"), "S", "N")

            ' Gives cu_dconto the named zoom "ZOOMANAGRA". The three columns below only set
            ' NTSForzaVisZoom.
            cu_dconto.NTSSetParamZoom("ZOOMANAGRA")
            cu_dcateg.NTSForzaVisZoom = True
            cu_deventi.NTSForzaVisZoom = True
            cu_dcodstatest.NTSForzaVisZoom = True

            ' The columns from here on belong to grvRigh, the row grid for each percipient.
            grvRigh.NTSSetParam(oMenu, oApp.Tr(Me, 130683184087595764, "RIGHE PERCIPIENTE"))
            cu_riga.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670880695313765, "Riga"), "0", 9, 0, 999999999)
            cu_hcausale.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130670880948162073, "Causale"), 2, True)
            ' The year column accepts 0 up to 2099 with width 4, so 0 remains a valid value.
            cu_hanno.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670881227650653, "Anno"), "0", 4, 0, 2099)
            cu_hanticip.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130670881547013743, "Anticipazione"), "S", "N")
            ' Amount columns share oApp.FormatImporti, width 17 and the symmetric range
            ' -99999999999 to 99999999999, so negative amounts are accepted.
            cu_htotlordo.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670881871789088, "Lordo corrisposto"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hnonsogg.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670882247740447, "Non soggetti regime convenzionale"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            ' cu_hcodice is a one-digit number limited to 0 through 3.
            cu_hcodice.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130682119116790910, "Codice"), "0", 1, 0, 3)
            cu_haltrinonsogg.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670883106349351, "Altri non soggetti"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_himpon.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670883284537945, "Imponibile"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hritacc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670883458196652, "Ritenute a titolo di acconto"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hritimp.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670883740875286, "Ritenute a titolo di imposta"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hritsosp.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670883919776561, "Ritenute sospese"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_haddregacc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670884245576993, "Addizionale regionale a titolo di acconto"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_haddregimp.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670884515512760, "Addizionale regionale a titolo di imposta"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_haddregsosp.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670884691789005, "Addizionale regionale sospesa"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_haddcomacc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670884885084559, "Addizionale comunale a titolo di acconto"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_haddcomimp.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670885068068933, "Addizionale comunale a titolo di imposta"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_haddcomsosp.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670885262067522, "Addizionale comunale sospesa"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_himponprec.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670885564665480, "Imponibile anni precedenti"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hritprec.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670885753576830, "Ritenute anni precedenti"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hprritenutdit.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670886055696340, "Ritenuta previdenziale carico ditta"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hprritenutper.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670886286643324, "Ritenuta previdenziale carico percipiente"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hsperimb.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670886505716825, "Spese rimborsate"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hritrimb.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130670886692528834, "Ritenute rimborsate"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hcfentreprev.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130979288345625284, "Codice Fiscale Ente Previdenziale"), 16, True)
            cu_hentreprev.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130979289252880521, "Denominazione Ente Previdenziale"), 50, True)
            cu_hcodenteprev.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130979289595400016, "Codice Ente Previdenziale"), 1, True)
            cu_hcodiceazienda.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130979290342118746, "Codice Azienda"), 50, True)
            cu_hcategoria.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130979290642968336, "Categoria"), 1, True)
            cu_haltricontrib.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130979292074860081, "Altri Contributi"), "S", "N")
            cu_himpaltricontrib.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130979292629532499, "Importo altri contributi"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hcontribdovuti.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130979292836857200, "Contributi dovuti"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hcontribversati.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130979293099462626, "Contributi versati"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hcfdebitoreprinc1.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130979295058662787, "Codice Fiscale debitore principale (prima parte)"), 16, True)
            cu_hsommeerogate1.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130979296918174852, "Somme erogate (prima parte)"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hritenuteoperate1.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130979297369857825, "Ritenute operate (prima parte)"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            ' The non-operated withholding flags for the first and second part use the same
            ' "S"/"N" encoding as the other check columns.
            cu_hritnonoperate1.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130979469098903805, "Ritenute non operate (prima parte)"), "S", "N")
            cu_hcfdebitoreprinc2.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130979298256476694, "Codice Fiscale debitore principale (seconda parte)"), 16, True)
            cu_hsommeerogate2.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130979298278535976, "Somme erogate (seconda parte)"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hritenuteoperate2.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130979298302558036, "Ritenute operate (seconda parte)"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hritnonoperate2.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130979469241809131, "Ritenute non operate (seconda parte)"), "S", "N")
            cu_hsommecorrespr.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130979300838639381, "Somme corrisposte (Indennità di esproprio e risarcimento del danno - prima parte)"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hritenoperespr.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130979300857843446, "Ritenute operate (Indennità di esproprio e risarcimento del danno - prima parte)"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hindensommecorr.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130979300874778470, "Somme corrisposte (Altre indennità ed interessi - prima parte)"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hindenritenutop.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130979300892015384, "Ritenute operate (Altre indennità ed interessi - prima parte)"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hindenessomme.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130979300908862766, "Somme corrisposte (Indennità di esproprio e risarcimento e risarcimento del danno - seconda parte)"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_hindenesritenute.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130979300924541543, "Ritenute operate (Indennità di esproprio e risarcimento e risarcimento del danno - seconda parte)"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_haltreindennsomme.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130979300940220320, "Somme corrisposte (Altre indennità ed interessi - seconda parte)"), oApp.FormatImporti, 17, -99999999999, 99999999999)
            cu_haltreindennritenute.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130979300956600260, "Ritenute operate (Altre indennità ed interessi - seconda parte)"), oApp.FormatImporti, 17, -99999999999, 99999999999)

            ' These row columns set NTSForzaVisZoom to True, in the same way as the header columns
            ' before grvRigh.
            cu_hcausale.NTSForzaVisZoom = True
            cu_hcodice.NTSForzaVisZoom = True
            cu_hcodenteprev.NTSForzaVisZoom = True

            ' Runs last so that any script registered for "InitControls" sees every control
            ' already configured. If it throws, the outer Catch handles it.
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            ' A failure in any step after the image block ends the setup at that point, and the
            ' remaining controls stay unconfigured. The exception goes to GestError together with
            ' oApp.InfoError and oApp.ErrorLogFile.
            Dim cErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

End Class
