' Switches the shared auxiliary-table form into new-record mode for whichever table `sTabla`
' names. It locks the grid and swaps the toolbar actions. A first `Select Case` pre-fills the key
' field for tables whose code is generated. A second `Select Case` docks and shows the edit panel
' that belongs to that table and focuses its first field to type in. `sTabla`, plus `sCodigo` or
' `nCodigo` for the tables that copy them, are form state that must already be set when the click
' arrives.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Funciones.clsFunciones
Imports DevExpress.Utils.CommonDialogs.Internal
Imports Newtonsoft.Json
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.Filtering.Templates
Imports System.Net.Mail
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.DataProcessing
Imports DevExpress.XtraPrinting.Codes
Imports System.Data.Common
Imports DevExpress.XtraCharts
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Controls
Imports Microsoft.VisualBasic.Devices
Imports DevExpress.Office.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.DoEvents

Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI

Imports DevExpress.XtraTab
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports DevExpress.ClipboardSource.SpreadsheetML

Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.LookAndFeel

Imports DevExpress.XtraGauges.Core.Drawing
Imports DevExpress.XtraSpreadsheet

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils.Menu
Imports DevExpress.Data.TreeList

Imports DevExpress.XtraExport

Imports JalneRo.Controladores
Imports JalneRo.Modelos

Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout.Utils

Imports DevExpress.Charts.Model
Imports DevExpress.XtraCharts.Native
Imports JalneRo.Modelos.Webservice.Calidad

Imports JalneRo.Modelos.Webservice.Autentificacion
Imports System.Net.Http
Imports DevExpress.XtraExport.Implementation

Imports System.Windows.Forms
Imports DevExpress.XtraGantt
Imports DevExpress.XtraGantt.Model
Imports DevExpress.XtraGantt.Data
Imports DevExpress.XtraTreeList

Imports System.Drawing.Drawing2D
Imports System.Diagnostics.Eventing

Imports DevExpress.XtraGrid.Views.Layout
Imports JalneRo.Modelos.Negocio.Servicios
Imports DevExpress.DataAccess.Native.ExpressionEvaluation
Imports DevExpress.XtraEditors.Popups
Imports System.Security.Cryptography

Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Services
Imports Google.Apis.Drive.v3.Data
Imports Google.Apis.Drive.v3
Imports NodaTime

Partial Public Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub aceNuevo_Click(sender As Object, e As EventArgs) Handles aceNuevo.Click

        ' The grid is disabled so the selected row cannot change while a new record is being
        ' entered, and Nuevo is hidden in favour of Validar and Cancelar, which are the only ways
        ' out of this mode.
        GridControl.Enabled = False
        aceNuevo.Visible = False
        aceValidar.Visible = True
        aceCancelar.Visible = True
        scBuscar.Visible = False

        ' This first switch only assigns keys. Most tables use `ContadorPorMaximo` with the table
        ' and its key column name. Tables not listed here get no code from it, and some of them
        ' (Cajas, CodPos, FormasPago, TiposIva, AliasRef, FP_NoAceptadas, Arti_Prove and the
        ' contact tables) get theirs in the second switch instead.
        Select Case sTabla

            Case "GruposUsuarios"

                ' GruposUsuarios is the only table that goes through `Contador` with the flag "A"
                ' rather than a column-based counter.
                txtIdGrupoUsuario.EditValue = objFunciones.Contador(sTabla, "A")

            Case "Paquetes_Grupos"

                txtCodPaqueteGrupo.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numCdGrupoPaquete")

            Case "Paquetes_Cab"

                txtCodPaqueteCab.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numCdPaquete")

            Case "CRM"

                txtIdCRM.EditValue = objFunciones.ContadorPorMaximo(sTabla, "ID")

            Case "FE_CentrosAdmin"

                txtIdFE.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numId")

            Case "Categorias"

                txtIDCategoria.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numCodigo")

            ' None of the tables that write into `txtCodigo` (UndMedida through Grupos) has a case
            ' in the second switch, so they all end in its Case Else panel.
            Case "UndMedida"

                txtCodigo.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numCodigo")

            Case "Tecnicos"

                txtCodigo.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numCdTecnico")

            Case "TiposCliPro"

                txtCodigo.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numCdTipoCliPro")

            Case "Zonas"

                txtCodigo.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numCdZona")

            Case "Rutas"

                txtCodigo.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numCdRuta")

            Case "ClasificaCli"

                txtCodigo.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numCdClasifica")

            Case "GruposCuentas"

                txtCodigo.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numCdGrupo")

            ' Publicidad, TiposServicios, Grupos and GruposCuentas all pass `numCdGrupo` as the
            ' key column, each counted within its own table.
            Case "Publicidad", "TiposServicios"

                txtCodigo.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numCdGrupo")

            Case "Grupos"

                txtCodigo.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numCdGrupo")

            Case "Eventos"

                txtCdEvento.EditValue = objFunciones.ContadorPorMaximo(sTabla, "nCdEvento")

            Case "Asistencias"

                txtCdAsistencia.EditValue = objFunciones.ContadorPorMaximo(sTabla, "nCd")

            Case "CRM_Tags"

                ' CRM_Tags reuses the Asistencias code field and, in the second switch, the
                ' Asistencias panel, but counts over its own `numID` column.
                txtCdAsistencia.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numID")

            Case "Almacenes"

                txtCdAlmcenAlma.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numCdAlmacen")

        End Select

        ' Each case docks its panel to the top and makes it visible. Where the key was generated,
        ' the key field is usually disabled so the counter value cannot be edited. Focus is then
        ' put on the first field the user must fill in.
        Select Case sTabla

            Case "GruposUsuarios"

                PanelGruposUsuarios.Dock = DockStyle.Top
                PanelGruposUsuarios.Visible = True
                txtIdGrupoUsuario.Enabled = False
                txtIdGrupoUsuarioDescri.Focus()

            Case "Paquetes_Grupos"

                GCPaquetesGrupo.Dock = DockStyle.Top
                GCPaquetesGrupo.Visible = True
                txtCodPaqueteGrupo.Enabled = False
                txtPaqueteGrupo.Focus()

            Case "Paquetes_Cab"

                GCPaquetes.Dock = DockStyle.Top
                GCPaquetes.Visible = True
                txtCodPaqueteCab.Enabled = False
                txtPaqueteCab.Focus()


            Case "EstrategiaComercial_Grupos"

                PanelEstratCom.Dock = DockStyle.Top
                PanelEstratCom.Visible = True
                txtIdGrupoEstratCom.Enabled = False
                txtGrupoEstratCom.Focus()

            Case "CierreGastosMensuales_Grupos"

                PCCierreGatosMes.Dock = DockStyle.Top
                PCCierreGatosMes.Visible = True
                txtGrupoCierreGatosMes.Focus()

            Case "Revisiones"

                GroupControlRevisiones.Dock = DockStyle.Top
                GroupControlRevisiones.Visible = True
                txtIdRevision.Enabled = False
                txtDescriRevision.Focus()

            Case "CategoriasAyto_Detall"

                GCCategoriasAyto.Dock = DockStyle.Top
                GCCategoriasAyto.Visible = True
                txtCategoriaAyto.Focus()

            Case "CRM"

                GCEtapasCRM.Dock = DockStyle.Top
                GCEtapasCRM.Visible = True
                txtNombreGrupoCRM.Focus()

            Case "ArticulosAgrupacionEan"

                GCAgrupacionCódigosBarras.Dock = DockStyle.Top
                GCAgrupacionCódigosBarras.Visible = True
                txtCodAgrupaCodBarras.Enabled = False
                txtDescriAgrupaCodBarras.Focus()

            Case "FE_CentrosAdmin"

                GroupControlCentrosAD.Dock = DockStyle.Top
                GroupControlCentrosAD.Visible = True
                txtIdFE.Enabled = False
                ' The FE key is hidden as well as disabled, so the user never sees the generated
                ' `numId` and starts on the number field.
                txtIdFE.Visible = False
                txtNumeroFE.Focus()

            Case "Categorias"

                GroupControlCategoria.Dock = DockStyle.Top
                GroupControlCategoria.Visible = True
                txtIDCategoria.Enabled = False
                txtCategoria.Focus()

            Case "Almacenes"

                GroupControlAlma.Dock = DockStyle.Top
                GroupControlAlma.Visible = True
                txtCdAlmcenAlma.Enabled = False
                txtNombreAlma.Focus()

            Case "Coeficientes"

                ' The next day number is the highest `numDia` plus one, e.g. a maximum of 30 gives
                ' 31. MAX over an empty table still returns one row holding NULL, so the row check
                ' passes and the NULL is passed through `QuitarNuloN` before 1 is added.
                Dim dtDias As DataTable = objFunciones.LlenarDataTable("SELECT MAX(numDia) AS nDia FROM Coeficientes", False, Nothing)
                Dim drDias As DataRow

                If dtDias.Rows.Count > 0 Then

                    drDias = dtDias.Rows(0)
                    txtDiasCoef.EditValue = objFunciones.QuitarNuloN(drDias.Item("nDia")) + 1

                End If

                GroupControlCoef.Dock = DockStyle.Top
                GroupControlCoef.Visible = True
                txtDiasCoef.Enabled = False
                txtCoeficiente.Focus()

            Case "Cajas"

                ' From here on, several tables compute their key inside the second switch. Unlike
                ' most first-switch cases, their key fields are not disabled.
                txtIdCaja.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numCodigo")

                GroupControlCajas.Dock = DockStyle.Top
                GroupControlCajas.Visible = True
                txtNombreCaja.Focus()

            Case "CodPos"

                txtID.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numId")

                GroupControlCP.Dock = DockStyle.Top
                GroupControlCP.Visible = True
                txtCodigoP.Focus()

            Case "FormasPago"

                txtCodigoFP.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numCdFormaPago")

                GroupControlFP.Dock = DockStyle.Top
                GroupControlFP.Visible = True
                txtNombre.Focus()

            Case "TiposIva"

                txtCodigoTI.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numCodigo")

                ' Both percentages start at zero so a new VAT type has numeric values even if the
                ' user leaves them untouched.
                txtTpcRe.EditValue = 0
                txtTpcIva.EditValue = 0

                GroupControlTI.Dock = DockStyle.Top
                GroupControlTI.Visible = True
                strDescripcionTI.Focus()

            Case "AliasRef"

                txtIDAlias.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numId")
                ' The alias is tied to the reference held in `sCodigo`, and that field is locked
                ' so the alias cannot be attached to a different reference.
                txtReferenciaAlias.Text = sCodigo
                txtReferenciaAlias.Enabled = False

                GroupControlAR.Dock = DockStyle.Top
                GroupControlAR.Visible = True
                txtAlias.Focus()

            Case "FP_NoAceptadas"

                txtIDFPNo.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numId")

                GroupControlFPNo.Dock = DockStyle.Top
                GroupControlFPNo.Visible = True
                txtFormaPagoNo.Focus()

            Case "Arti_Prove"

                ' The supplier lookup is loaded before the panel is shown, so the dropdown already
                ' has its rows when the user reaches it.
                objSlueGrid.CargarCliPro(slueProveedorHistoView, slueProveedorHisto, "Proveedores", "numCdProveedor", False)

                txtIDAP.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numCodigo")

                GroupControlAP.Dock = DockStyle.Top
                GroupControlAP.Visible = True
                txtRefeAP.Text = sCodigo
                txtRefeAP.Enabled = False
                txtRefeAP.Focus()

            Case "ConCliente", "ConProve", "ConTranspo"

                ' The three contact tables share one panel. The owner's code comes from `nCodigo`,
                ' and the contact id is counted per table over `numIdContacto`.
                txtIDCto.EditValue = objFunciones.ContadorPorMaximo(sTabla, "numIdContacto")

                txtCodigoCCCPCT.Text = nCodigo

                GroupControlContactos.Dock = DockStyle.Top
                GroupControlContactos.Visible = True
                ' `txtNumero` is emptied here, so a value left in it is not carried into the new
                ' contact.
                txtNumero.Text = ""
                txtNombreCCCPCT.Focus()

            ' These tables get no generated key in either switch, so the user types the code and
            ' focus starts on the code field.
            Case "PartEstad", "GrupoRef", "SubGrupoRef"

                GroupControlPEGRSGR.Dock = DockStyle.Top
                GroupControlPEGRSGR.Visible = True
                txtCodigoPEGRSGR.Focus()

            ' Client and supplier series share one panel and are told apart only by `sTabla`.
            Case "SeriesCli", "SeriesPro"

                GroupControlSeries.Dock = DockStyle.Top
                GroupControlSeries.Visible = True
                txtCodigoSeries.Focus()

            Case "SubCuentas"

                GroupControlSubCuentas.Dock = DockStyle.Top
                GroupControlSubCuentas.Visible = True
                txtCodigoSubCta.Focus()

            Case "Familias"

                GroupControlFamilias.Dock = DockStyle.Top
                GroupControlFamilias.Visible = True
                txtCodigoFamilia.Focus()

            Case "SubFamilias"

                GroupControlSubFamilias.Dock = DockStyle.Top
                GroupControlSubFamilias.Visible = True
                txtCodigoSubFamilia.Focus()

            Case "Eventos"

                GroupControlEventos.Dock = DockStyle.Top
                GroupControlEventos.Visible = True
                txtTipoEvento.Focus()

            Case "Asistencias"

                GroupControlAsistencias.Dock = DockStyle.Top
                GroupControlAsistencias.Visible = True
                txtNombreAsitencias.Focus()

            Case "CRM_Tags"

                ' The Asistencias panel is reused for tags, and this checkbox is hidden for them.
                chkBloquearDiasEvento.Visible = False

                GroupControlAsistencias.Dock = DockStyle.Top
                GroupControlAsistencias.Visible = True
                txtNombreAsitencias.Focus()

            Case "GruposPagosHR"

                PCCGrupoPagosHR.Dock = DockStyle.Top
                PCCGrupoPagosHR.Visible = True
                txtIdGrupoPagosHR.Enabled = False
                txtGrupoPagosHR.Focus()

            ' Every table not matched above, including all the `txtCodigo` tables from the first
            ' switch, uses the generic panel with focus on the name field.
            Case Else

                GroupControlDe2.Dock = DockStyle.Top
                GroupControlDe2.Visible = True
                txtNombre.Focus()

        End Select

        ' WinForms docks controls in reverse z-order. Sending the bar and title panels to the back
        ' lets them claim the outer docking positions, so the newly docked panel is laid out below
        ' them rather than above.
        PanelBarra.SendToBack()
        PanelTitulo.SendToBack()

        ' Pending layout and paint messages are processed before the handler returns, so the panel
        ' is drawn at once. Any other queued input is handled at this point too.
        Application.DoEvents()

    End Sub

End Class
