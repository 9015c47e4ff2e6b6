Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraEditors.Controls

Partial Public Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handles the accept button. It builds one INSERT statement in the form-level lSql for the
    ''' table named in sTabla, using the editors of that table's panel, then runs it, logs the
    ''' addition, reloads the grid and resets the form. Branches that validate input or check for a
    ''' duplicate code leave through Exit Sub before anything is executed, logged or reset, so the
    ''' user's entries stay on screen for correction.
    ''' </summary>
    Private Sub aceValidar_Click(sender As Object, e As EventArgs) Handles aceValidar.Click
        ' This is set before any branch can exit early, so it stays visible even when a validation
        ' below aborts the addition.
        scBuscar.Visible = True
        ' Only the CRM branch uses strCampos; every other branch writes a fixed column list. In
        ' each branch strValores is built left to right and must match that column list item for
        ' item and in order, or the statement is rejected.
        Dim strCampos As String
        Dim strValores As String
        ' Receives the result of the objFunciones.Vinculo lookups that the code-keyed branches use
        ' to check for an existing code.
        Dim strDato As String
        Dim sTipoAnyadido As String

        ' Both sTabla and lSql are form-level fields. lSql is only assigned inside these cases, so
        ' sTabla must match one of them for the ExecuteSql call at the end to run a statement
        ' built on this click.
        Select Case sTabla
            Case = "GruposUsuarios"
                Dim nNuevoId As Long
                nNuevoId = objFunciones.Contador("GruposUsuarios", "A")
                ' The key comes straight from txtIdGrupoUsuario.EditValue and is inserted
                ' unquoted, so that editor must hold a number. The description has its single
                ' quotes doubled by ComillasSql so it stays inside its literal.
                strValores = txtIdGrupoUsuario.EditValue & ",'" & ComillasSql(txtIdGrupoUsuarioDescri.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (numIdGrupo, strDescripcion) VALUES (" & strValores & ")"
                ' Clearing the description here is safe because its text is already copied into
                ' strValores above.
                txtIdGrupoUsuarioDescri.Text = ""
            Case = "Paquetes_Grupos"
                Dim nNuevoId As Long
                ' The new key comes from objFunciones.Contador, keyed by the table name with "A".
                ' It is the first value in the list and is inserted unquoted.
                nNuevoId = objFunciones.Contador("Paquetes_Grupos", "A")
                strValores = nNuevoId

                strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtPaqueteGrupo.Text) & "'"
                ' The group type is taken from the combo's display text and quoted, while the
                ' description goes through objFunciones.CaracterNoValido instead of ComillasSql.
                strValores = strValores & ",'" & ComillasSql(cboTipoGrupo.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numCdGrupoPaquete, strDescripcion,sTipo) VALUES (" & strValores & ")"
            Case = "Paquetes_Cab"
                Dim nNuevoId As Long
                nNuevoId = objFunciones.Contador("Paquetes_Cab", "A")
                strValores = nNuevoId

                strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtPaqueteCab.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numCdPaquete, strDescripcion) VALUES (" & strValores & ")"
            Case = "EstrategiaComercial_Grupos"
                Dim nNuevoId As Long
                nNuevoId = objFunciones.Contador("EstrategiaComercial_Grupos", "A")
                strValores = nNuevoId

                strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtGrupoEstratCom.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numCdGrupo, strDescripcion) VALUES (" & strValores & ")"
            Case = "CierreGastosMensuales_Grupos"
                Dim nNuevoId As Long
                nNuevoId = objFunciones.Contador("CierreGastosMensuales_Grupos", "A")
                strValores = nNuevoId

                strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtGrupoCierreGatosMes.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numCdGrupo, strDescripcion) VALUES (" & strValores & ")"
            Case = "GruposPagosHR"
                Dim nNuevoId As Long
                nNuevoId = objFunciones.Contador("GruposPagosHR", "A")
                strValores = nNuevoId

                strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtGrupoPagosHR.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numCdGrupo, strDescripcion) VALUES (" & strValores & ")"
            Case = "Revisiones"
                Dim nNuevoId As Long
                nNuevoId = objFunciones.Contador("Revisiones", "A")
                strValores = nNuevoId & ",'" & objFunciones.CaracterNoValido(txtDescriRevision.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numId, strRevision) VALUES (" & strValores & ")"
            Case = "CategoriasAyto_Detall"
                Dim nNuevoId As Long
                nNuevoId = objFunciones.Contador("CategoriasAyto_Detall", "A")
                ' The third value, nCodigo, is a public form field that the caller sets. It ties
                ' each new category to that client code.
                strValores = nNuevoId & ",'" & objFunciones.CaracterNoValido(txtCategoriaAyto.Text) & "'," & nCodigo

                lSql = "INSERT INTO " & sTabla & " (numId, strCategoria, numCdCliente) VALUES (" & strValores & ")"
            Case = "CRM"
                Dim iNumID As Integer
                ' Here the key comes from objFunciones.ContadorPorMaximo on the ID column. The
                ' same number is used for both ID and IdEtapa and is shown in txtIdCRM.
                iNumID = objFunciones.ContadorPorMaximo("CRM", "ID")

                strCampos = "ID"
                strValores = iNumID
                strCampos = strCampos & ",IdEtapa"
                strValores = strValores & "," & iNumID

                txtIdCRM.EditValue = iNumID

                strCampos = strCampos & ",sNombreEtapa"
                strValores = strValores & ",'" & ComillasSql(txtNombreGrupoCRM.Text) & "'"

                strCampos = strCampos & ",nCdUsuario"
                ' The owning user is the numeric value from objFunciones.UsuarioNum, inserted
                ' unquoted.
                strValores = strValores & "," & objFunciones.UsuarioNum

                strCampos = strCampos & ",sTamaño"
                ' The radio group's index picks the size text: index 0 stores 'Medium' and index 1
                ' stores 'Wide'.
                Select Case rgOpcionTamañoCRM.SelectedIndex
                    Case = 0
                        strValores = strValores & ",'Medium'"
                    Case = 1
                        strValores = strValores & ",'Wide'"
                End Select

                strCampos = strCampos & ",bVisibleCalen"
                ' Every new CRM stage is inserted with bVisibleCalen fixed at 1, whatever the form
                ' shows.
                strValores = strValores & ",1"

                lSql = "INSERT INTO CRM (" & strCampos & ") VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Etapa CRM: " & vbCrLf & txtNombreGrupoCRM.Text
            Case = "ArticulosAgrupacionEan"
                Dim nNuevoId As Long
                nNuevoId = objFunciones.Contador("ArticulosAgrupacionEan", "A")

                ' The counter value is offset by a fixed constant and stored as quoted text. For
                ' example, a counter of 5 becomes '8300000000005'. Because nNuevoId is a Long, the
                ' addition is done as a number before & turns it into a string.
                strValores = "'" & nNuevoId + 8300000000000 & "'"
                strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtDescriAgrupaCodBarras.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (strCodBarrasAgrupacion, strDescripcion) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Agrupación Código de Barras: " & vbCrLf & txtCodAgrupaCodBarras.Text & " Descripción: " & txtDescriAgrupaCodBarras.Text
            Case = "FE_CentrosAdmin"

                ' The role type and number are required. Each check shows a message, moves the
                ' user to the missing editor and leaves before any SQL is built.
                If cboTipoRolFE.Text = "" Then
                    objMsgBoxVoz.Show("Seleccione un Tipo de Rol", False, False, False, "", "")
                    cboTipoRolFE.ShowPopup()
                    Exit Sub
                End If

                If txtNumeroFE.Text = "" Then
                    objMsgBoxVoz.Show("Introduzca un Número", False, False, False, "", "")
                    txtNumeroFE.Focus()
                    Exit Sub
                End If

                strValores = txtIdFE.EditValue
                ' The client code goes through CaracterNoValido but is not quoted, so it must
                ' reduce to a number. All the remaining values are quoted text.
                strValores = strValores & "," & objFunciones.CaracterNoValido(txtCdClienteFE.EditValue)
                strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtNombreFE.Text) & "'"
                strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtNumeroFE.Text) & "'"
                strValores = strValores & ",'" & objFunciones.CaracterNoValido(cboTipoRolFE.Text) & "'"
                strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtContactoFE.Text) & "'"
                strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtEmailFE.Text) & "'"
                strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtTelFE.Text) & "'"
                strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtNotasFE.Text) & "'"

                strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtDomicilioFE.Text) & "'"
                strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtCodPosFE.Text) & "'"
                strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtPoblacionFE.Text) & "'"
                strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtProvinciaFE.Text) & "'"
                strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtPaisFE.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numId, numCdCliente, strNombre, strNumero, strTipoRol, strContacto, strEmail, strTel, strNotas, strDomici, strCodPos, strPoblaci, strProvinc, strPais) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Centro Administrativo: " & vbCrLf & txtIDCategoria.EditValue & " Número: " & txtNumeroFE.Text

            Case = "Categorias"
                ' For this and the following code-keyed tables, the key is whatever the code
                ' editor holds. No counter is called and no duplicate check is made, so an
                ' existing key surfaces only as a failure of the INSERT.
                strValores = txtIDCategoria.EditValue
                strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtCategoria.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numCodigo, strNombre) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Categoría: " & vbCrLf & txtIDCategoria.EditValue & " Categoría: " & txtCategoria.Text
            Case = "Coeficientes"
                strValores = txtDiasCoef.EditValue
                ' Decimal values are passed through objFunciones.PuntosXComas with False and
                ' inserted unquoted. The same pattern is used for every price, percentage and
                ' amount in this method.
                strValores = strValores & "," & objFunciones.PuntosXComas(txtCoeficiente.EditValue, False)

                lSql = "INSERT INTO " & sTabla & " (numDia, numCoef) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Días: " & vbCrLf & txtDiasCoef.EditValue & " Coeficiente: " & txtCoeficiente.EditValue
            Case = "Cajas"
                strValores = txtIdCaja.EditValue
                strValores = strValores & ",'" & ComillasSql(txtNombreCaja.Text) & "'"
                strValores = strValores & ",'" & ComillasSql(txtCuentaCaja.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numCodigo, strNombre, strCtaContable) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Caja: " & vbCrLf & txtNombreCaja.Text & " Cuenta: " & txtCuentaCaja.Text
            Case = "Tecnicos"
                ' Técnicos, TiposCliPro, Zonas, Rutas, UndMedida, Publicidad, TiposServicios,
                ' Grupos, ClasificaCli and GruposCuentas all share txtCodigo and txtNombre. Only
                ' the target key column differs between them.
                strValores = txtCodigo.EditValue
                strValores = strValores & ",'" & ComillasSql(txtNombre.Text) & "'"
                strValores = strValores & "," & objFunciones.PuntosXComas(txtPrecioTecnico.EditValue, False)

                lSql = "INSERT INTO " & sTabla & " (numCdTecnico, strDescripcion, numPrecio) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Técnico: " & vbCrLf & txtNombre.Text
                ' The name is cleared only after it has been read into both strValores and
                ' sTipoAnyadido.
                txtNombre.Text = ""
            Case = "TiposCliPro"
                strValores = txtCodigo.EditValue
                strValores = strValores & ",'" & ComillasSql(txtNombre.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numCdTipoCliPro, strNombre) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Tipo: " & vbCrLf & txtNombre.Text
            Case = "Zonas"
                strValores = txtCodigo.EditValue
                strValores = strValores & ",'" & ComillasSql(txtNombre.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numCdZona, strNombre) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Zona: " & vbCrLf & txtNombre.Text
            Case = "Rutas"
                strValores = txtCodigo.EditValue
                strValores = strValores & ",'" & ComillasSql(txtNombre.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numCdRuta, strNombre) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Ruta: " & vbCrLf & txtNombre.Text
            Case = "UndMedida"
                strValores = txtCodigo.EditValue
                strValores = strValores & ",'" & ComillasSql(txtNombre.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numCodigo, strNombre) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Unidad de Medida: " & vbCrLf & txtNombre.Text
            Case = "Publicidad"
                strValores = txtCodigo.EditValue
                strValores = strValores & ",'" & ComillasSql(txtNombre.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numCodigo, strDescripcion) VALUES (" & strValores & ")"
            Case = "TiposServicios"
                strValores = txtCodigo.EditValue
                strValores = strValores & ",'" & ComillasSql(txtNombre.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numCodigo, strDescripcion) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Tipo de Servicio: " & vbCrLf & txtNombre.Text
            Case = "Grupos"
                strValores = txtCodigo.EditValue
                strValores = strValores & ",'" & ComillasSql(txtNombre.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numCdGrupo, strNombre) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Grupo: " & vbCrLf & txtNombre.Text
            Case = "Eventos"
                strValores = txtCdEvento.EditValue
                strValores = strValores & ",'" & ComillasSql(txtTipoEvento.Text) & "'"
                ' The normalised value is written back into the editor, so the screen shows the
                ' same figure that is formatted into the statement on the next line.
                txtGastosFijos.EditValue = objFunciones.QuitarNuloN(txtGastosFijos.EditValue)
                strValores = strValores & "," & objFunciones.PuntosXComas(txtGastosFijos.EditValue, False)
                strValores = strValores & ",'" & ComillasSql(objFunciones.QuitarNulo(txtNombreEvento.Text)) & "'"
                strValores = strValores & ",'" & ComillasSql(objFunciones.QuitarNulo(txtLugarEvento.Text)) & "'"
                strValores = strValores & ",'" & ComillasSql(objFunciones.QuitarNulo(slueUsuarioEvento.Text)) & "'"
                ' CLng turns a checked box into -1 and an unchecked one into 0. So bolObligados
                ' receives -1 or 0, unlike the branch below, which writes 1 or 0 explicitly.
                strValores = strValores & "," & CLng(chkObligados.Checked)

                strValores = strValores & ",'" & ComillasSql(slueSeriePreTipoEvento.Text) & "' "

                lSql = "INSERT INTO " & sTabla & " (nCdEvento, sNombreEvento,numGastosFijos,sNombre, sLugar, sUsuario, bolObligados, sSeriePreTipoEvento) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Evento: " & vbCrLf & txtTipoEvento.Text
            Case = "Asistencias"
                strValores = txtCdAsistencia.EditValue
                strValores = strValores & ",'" & ComillasSql(txtNombreAsitencias.Text) & "'"
                ' Asistencias writes the flag as a literal 1 or 0 rather than through CLng.
                If chkBloquearDiasEvento.Checked = True Then
                    strValores = strValores & ",1"
                Else
                    strValores = strValores & ",0"
                End If

                lSql = "INSERT INTO " & sTabla & " (nCd, sNombre,bBloquearDia) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Asistencias: " & vbCrLf & txtNombreAsitencias.Text
            Case = "CRM_Tags"
                ' Tags reuse the Asistencias code and name editors.
                strValores = txtCdAsistencia.EditValue
                ' Each new tag starts with two fixed colour values, which are appended after the
                ' tag text.
                strValores = strValores & ",'" & ComillasSql(txtNombreAsitencias.Text) & "',-6987,-16777216"

                lSql = "INSERT INTO " & sTabla & " (numID, sTag,nColor, nColorF) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Tags: " & vbCrLf & txtNombreAsitencias.Text
            Case = "ClasificaCli"
                strValores = txtCodigo.EditValue
                strValores = strValores & ",'" & ComillasSql(txtNombre.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numCdClasifica, strNombre) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Clasificación: " & vbCrLf & txtNombre.Text
            Case = "GruposCuentas"
                strValores = txtCodigo.EditValue
                strValores = strValores & ",'" & ComillasSql(txtNombre.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numCdGrupo, strNombre) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Grupo Cuentas: " & vbCrLf & txtNombre.Text
            Case = "CodPos"
                ' Every postal-code column is text, so each value is quoted, including the code
                ' itself.
                strValores = "'" & ComillasSql(txtCodigoP.Text) & "'"
                strValores = strValores & ",'" & ComillasSql(txtPoblacion.Text) & "'"
                strValores = strValores & ",'" & ComillasSql(txtProvincia.Text) & "'"
                strValores = strValores & ",'" & ComillasSql(txtPais.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (strCodigo, strPoblaci, strProvinc, strPais) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Código Postal: " & vbCrLf & txtCodigoP.Text
            Case = "FormasPago"
                strValores = txtCodigoFP.EditValue
                strValores = strValores & ",'" & ComillasSql(txtNomFp.Text) & "'"
                ' The number of due dates, the first due date and the interval between due dates
                ' are inserted raw from their editors, so each must hold a number.
                strValores = strValores & "," & txtNVto.EditValue
                strValores = strValores & "," & txt1Vto.EditValue
                strValores = strValores & "," & txtInterVto.EditValue
                strValores = strValores & "," & objFunciones.PuntosXComas(txtPorGC.EditValue, False)
                strValores = strValores & "," & objFunciones.PuntosXComas(txtMinGC.EditValue, False)
                strValores = strValores & "," & objFunciones.PuntosXComas(txtMaxGC.EditValue, False)

                strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtNotasFP.Text) & "'"
                ' The no-due-date flag is stored as -1 or 0 through CLng.
                strValores = strValores & "," & CLng(chkNoVto.Checked)

                lSql = "INSERT INTO " & sTabla & " (numCdFormaPago, strNombre, numVtos, num1erVto, numInterVtos, numPorGC, numMinGC, numMaxGC,strNotas, bolNoGenVto) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Forma de Pago: " & vbCrLf & txtNomFp.Text
            Case = "TiposIva"
                strValores = txtCodigoTI.EditValue
                strValores = strValores & ",'" & ComillasSql(strDescripcionTI.Text) & "'"
                strValores = strValores & "," & objFunciones.PuntosXComas(txtTpcIva.EditValue, False)
                strValores = strValores & "," & objFunciones.PuntosXComas(txtTpcRe.EditValue, False)

                lSql = "INSERT INTO " & sTabla & " (numCodigo, strDescripcion, numTpcIva, numTpcRe) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Tipo de Iva: " & vbCrLf & strDescripcionTI.Text
            Case = "AliasRef"
                lSql = "SELECT sAliasRefe, sReferencia FROM " & sTabla & sFiltro
                strValores = "'" & ComillasSql(txtAlias.Text) & "'"
                strValores = strValores & ",'" & ComillasSql(txtReferenciaAlias.Text) & "'"

                ' The alias and its reference are both quoted text. The statement assigned here is
                ' the one that ends up in lSql and gets executed.
                lSql = "INSERT INTO " & sTabla & " (sAliasRefe, sReferencia) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Alias Referencia: " & vbCrLf & txtAlias.Text

            Case = "FP_NoAceptadas"
                strValores = txtIDFPNo.EditValue
                strValores = strValores & "," & txtFormaPagoNo.EditValue
                strValores = strValores & ",'" & ComillasSql(txtNombreFPNo.Text) & "'"
                strValores = strValores & "," & txtCodigoFPNo.EditValue
                strValores = strValores & ",'" & ComillasSql(txtTipoFPNo.Text) & "'"
                strValores = strValores & "," & objFunciones.PuntosXComas(txtDeImporte.EditValue, False)
                strValores = strValores & "," & objFunciones.PuntosXComas(txtAImporte.EditValue, False)

                lSql = "INSERT INTO " & sTabla & " (numId, numCdFormaPago, strNombre, numCodigo, strTipo, numDeImporte, numAImporte) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Forma de pago no Aceptada: " & vbCrLf & txtNombreFPNo.Text

            Case = "Arti_Prove"
                ' A provider must be selected before the price line can be built. The popup is
                ' opened so that the user can pick one.
                If slueProveedorHisto.Text = "" Then
                    objMsgBoxVoz.Show("Seleccione un Proveedor", False, False, False, "", "")
                    slueProveedorHisto.ShowPopup()
                    Exit Sub
                End If

                Dim objFilaProveedor
                ' GetRowByKeyValue returns the data-source row behind the selected key. Its first
                ' column (ItemArray(0)) becomes numCdProve, while the display text is stored
                ' separately as strNomProve.
                objFilaProveedor = slueProveedorHisto.Properties.GetRowByKeyValue(slueProveedorHisto.EditValue)

                strValores = txtIDAP.EditValue

                strValores = strValores & ",'" & ComillasSql(txtRefeAP.Text) & "'"

                ' The entry date is inserted as the string form of EditValue, so the text sent
                ' depends on the current culture's date format.
                strValores = strValores & ",'" & dtpFecEntrada.EditValue & "'"

                strValores = strValores & "," & CType(objFilaProveedor, DataRowView).Row.ItemArray(0)
                strValores = strValores & ",'" & ComillasSql(slueProveedorHisto.Text) & "'"
                strValores = strValores & "," & objFunciones.PuntosXComas(txtPrecioCoste.EditValue, False)
                strValores = strValores & "," & objFunciones.PuntosXComas(txtPorDto.EditValue, False)
                strValores = strValores & "," & objFunciones.PuntosXComas(txtCosteNeto.EditValue, False)

                lSql = "INSERT INTO " & sTabla & " (numCodigo, strReferencia, fecEntrada, numCdProve, strNomProve, numPreCoste, numDto, numNetoCoste) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Referencia Proveedor: " & vbCrLf & txtRefeAP.Text
            Case = "ConCliente"
                strValores = txtIDCto.EditValue
                ' Client, provider and carrier contacts share the same editors; only the
                ' owner-code column in the statement changes. The owner code comes from
                ' txtCodigoCCCPCT and is inserted unquoted.
                strValores = strValores & "," & txtCodigoCCCPCT.EditValue
                strValores = strValores & ",'" & ComillasSql(txtNombreCCCPCT.Text) & "'"
                strValores = strValores & ",'" & ComillasSql(txtNumero.Text) & "'"
                strValores = strValores & ",'" & ComillasSql(txtCargo.Text) & "'"
                strValores = strValores & ",'" & ComillasSql(txtTipo.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numIdContacto, numCdCliente, strNombre, strNumero, strCargo, strTipo) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Contacto Cliente: " & vbCrLf & txtNombreCCCPCT.Text
            Case = "ConProve"
                strValores = txtIDCto.EditValue
                strValores = strValores & "," & txtCodigoCCCPCT.EditValue
                strValores = strValores & ",'" & ComillasSql(txtNombreCCCPCT.Text) & "'"
                strValores = strValores & ",'" & ComillasSql(txtNumero.Text) & "'"
                strValores = strValores & ",'" & ComillasSql(txtCargo.Text) & "'"
                strValores = strValores & ",'" & ComillasSql(txtTipo.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numIdContacto, numCdProve, strNombre, strNumero, strCargo, strTipo) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Contacto Proveedor: " & vbCrLf & txtNombreCCCPCT.Text
            Case = "ConTranspo"
                strValores = txtIDCto.EditValue
                strValores = strValores & "," & txtCodigoCCCPCT.EditValue
                strValores = strValores & ",'" & ComillasSql(txtNombreCCCPCT.Text) & "'"
                strValores = strValores & ",'" & ComillasSql(txtNumero.Text) & "'"
                strValores = strValores & ",'" & ComillasSql(txtCargo.Text) & "'"
                strValores = strValores & ",'" & ComillasSql(txtTipo.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numIdContacto, numCdCliente, strNombre, strNumero, strCargo, strTipo) VALUES (" & strValores & ")"

                sTipoAnyadido = "ALTA" & vbCrLf & "Contacto Transportista: " & vbCrLf & txtNombreCCCPCT.Text
            Case = "PartEstad"

                ' Vinculo looks the typed code up in the same table. An empty result is treated as
                ' a free code and leads to the insert; any other result shows a message, focuses
                ' the code editor and leaves the method.
                strDato = objFunciones.Vinculo(sTabla, "strCdPartEstad", "strCdPartEstad", txtCodigoPEGRSGR.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

                If strDato = "" Then
                    strValores = "'" & ComillasSql(txtCodigoPEGRSGR.Text) & "'"
                    strValores = strValores & ",'" & ComillasSql(txtNombrePEGRSGR.Text) & "'"
                    lSql = "INSERT INTO " & sTabla & " (strCdPartEstad, strDescripcion) VALUES (" & strValores & ")"
                Else
                    objMsgBoxVoz.Show("El Código " & txtCodigoPEGRSGR.Text & " ya existe en las Partidas Estadísticas. Utilice otro.", False, False, False, "", "")
                    txtCodigoPEGRSGR.Focus()
                    Exit Sub
                End If

                sTipoAnyadido = "ALTA" & vbCrLf & "Partida Estadística cliente: " & vbCrLf & txtNombrePEGRSGR.Text

            Case = "GrupoRef"

                strDato = objFunciones.Vinculo(sTabla, "strCdGrupoRef", "strCdGrupoRef", txtCodigoPEGRSGR.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

                If strDato = "" Then
                    strValores = "'" & ComillasSql(txtCodigoPEGRSGR.Text) & "'"
                    strValores = strValores & ",'" & ComillasSql(txtNombrePEGRSGR.Text) & "'"
                    lSql = "INSERT INTO " & sTabla & " (strCdGrupoRef, strDescripcion) VALUES (" & strValores & ")"
                Else
                    objMsgBoxVoz.Show("El Código " & txtCodigoPEGRSGR.Text & " ya existe en los Grupos de Referencia. Utilice otro.", False, False, False, "", "")
                    txtCodigoPEGRSGR.Focus()
                    Exit Sub
                End If

                sTipoAnyadido = "ALTA" & vbCrLf & "Grupo Referencia: " & vbCrLf & txtCodigoPEGRSGR.Text

            Case = "SubGrupoRef"

                strDato = objFunciones.Vinculo(sTabla, "strCdSubGrupoRef", "strCdSubGrupoRef", txtCodigoPEGRSGR.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

                If strDato = "" Then
                    strValores = "'" & ComillasSql(txtCodigoPEGRSGR.Text) & "'"
                    strValores = strValores & ",'" & ComillasSql(txtNombrePEGRSGR.Text) & "'"
                    lSql = "INSERT INTO " & sTabla & " (strCdSubGrupoRef, strDescripcion) VALUES (" & strValores & ")"
                Else
                    objMsgBoxVoz.Show("El Código " & txtCodigoPEGRSGR.Text & " ya existe en los Sub Grupos de Referencia. Utilice otro.", False, False, False, "", "")
                    txtCodigoPEGRSGR.Focus()
                    Exit Sub
                End If

                sTipoAnyadido = "ALTA" & vbCrLf & "Sub Grupo Referencia: " & vbCrLf & txtCodigoPEGRSGR.Text

            ' SeriesCli and SeriesPro share one branch. sTabla decides which table is both checked
            ' for the duplicate and inserted into, so the same series code can exist once in each
            ' table.
            Case = "SeriesCli", "SeriesPro"

                strDato = objFunciones.Vinculo(sTabla, "sIdSerie", "sIdSerie", txtCodigoSeries.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

                If strDato = "" Then
                    strValores = "'" & ComillasSql(txtCodigoSeries.Text) & "'"
                    strValores = strValores & ",'" & ComillasSql(txtDescriSeries.Text) & "'"
                    ' The rental flag is stored as -1 or 0 through CLng.
                    strValores = strValores & "," & CLng(chkAlquiler.Checked)
                    lSql = "INSERT INTO " & sTabla & " (sIdSerie, strDescripcion, bolAlquiler) VALUES (" & strValores & ")"
                Else
                    objMsgBoxVoz.Show("La Serie " & txtCodigoSeries.Text & " ya existe.", False, False, False, "", "")
                    txtCodigoSeries.Focus()
                    Exit Sub
                End If

                sTipoAnyadido = "ALTA" & vbCrLf & "Serie: " & vbCrLf & txtCodigoSeries.Text

            Case = "SubCuentas"

                strDato = objFunciones.Vinculo(sTabla, "strCodigo", "strCodigo", txtCodigoSubCta.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

                If strDato = "" Then

                    strValores = "'" & ComillasSql(txtCodigoSubCta.Text) & "'"
                    strValores = strValores & ",'" & ComillasSql(txtTituloSubCta.Text) & "'"
                    strValores = strValores & "," & CLng(chkNoEditar.Checked)
                    ' An empty heading defaults to the first two characters of the code and is
                    ' written back into the editor. For example, code "4300001" gives "43". A
                    ' one-character code gives itself, because Strings.Left returns the whole
                    ' string when it is shorter.
                    If txtEpigrafeSubCta.Text = "" Then
                        txtEpigrafeSubCta.Text = Strings.Left(txtCodigoSubCta.Text, 2)
                    End If
                    strValores = strValores & ",'" & ComillasSql(objFunciones.QuitarNulo(txtEpigrafeSubCta.Text)) & "'"
                    ' The group code is inserted unquoted after QuitarNuloN, while the heading and
                    ' group description are quoted text.
                    strValores = strValores & "," & objFunciones.QuitarNuloN(txtGrupoSubCta.EditValue)
                    strValores = strValores & ",'" & ComillasSql(objFunciones.QuitarNulo(txtDescriGrupoSubCta.Text)) & "'"
                    strValores = strValores & "," & CLng(chkControlGastos.Checked)

                    lSql = "INSERT INTO " & sTabla & " (strCodigo, strTitulo, bolNoEditar, strEpigrafe, numCdGrupo, strDescriGrupo, bolControlGastos) VALUES (" & strValores & ")"
                Else
                    objMsgBoxVoz.Show("El Código " & txtCodigoSubCta.Text & " ya existe en las Sub Cuentas. Utilice otro.", False, False, False, "", "")
                    txtCodigoSubCta.Focus()
                    Exit Sub
                End If

                sTipoAnyadido = "ALTA" & vbCrLf & "SubCuenta: " & vbCrLf & txtCodigoSubCta.Text

            Case = "Familias"

                strDato = objFunciones.Vinculo(sTabla, "strCdFamilia", "strCdFamilia", txtCodigoFamilia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

                If strDato = "" Then
                    strValores = "'" & ComillasSql(txtCodigoFamilia.Text) & "'"
                    strValores = strValores & ",'" & ComillasSql(txtDescriFamilia.Text) & "'"
                    ' The discount flag is stored as -1 or 0. The purchase and sales discounts are
                    ' formatted by PuntosXComas and inserted unquoted.
                    strValores = strValores & "," & CLng(chkNoDtoP.Checked)
                    strValores = strValores & "," & objFunciones.PuntosXComas(txtDtoCompras.EditValue, False)
                    strValores = strValores & "," & objFunciones.PuntosXComas(txtDtoVentas.EditValue, False)

                    lSql = "INSERT INTO " & sTabla & " (strCdFamilia, strDescripcion, bolNoDtoPP, numDtoCompras, numDtoVentas) VALUES (" & strValores & ")"
                Else
                    objMsgBoxVoz.Show("El Código " & txtCodigoFamilia.Text & " ya existe en las Familias. Utilice otro.", False, False, False, "", "")
                    txtCodigoFamilia.Focus()
                    Exit Sub
                End If

                sTipoAnyadido = "ALTA" & vbCrLf & "Familia: " & vbCrLf & txtCodigoFamilia.Text

            Case = "Almacenes"

                ' The warehouse key comes from its editor with no counter or duplicate check.
                strValores = txtCdAlmcenAlma.EditValue
                strValores = strValores & ",'" & ComillasSql(txtNombreAlma.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numCdAlmacen, strNomAlmacen) VALUES (" & strValores & ")"

                ' The warehouse's own table is created here, before the INSERT runs at the end of
                ' the method. So it is created even if that insert later fails.
                CrearTablaAlmacen(txtCdAlmcenAlma.EditValue)

                sTipoAnyadido = "ALTA" & vbCrLf & "Sub Familia: " & vbCrLf & txtCodigoSubFamilia.Text

            Case = "SubFamilias"

                strDato = objFunciones.Vinculo(sTabla, "strCdSubFamilia", "strCdSubFamilia", txtCodigoSubFamilia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

                If strDato = "" Then
                    strValores = "'" & ComillasSql(txtCodigoSubFamilia.Text) & "'"
                    strValores = strValores & ",'" & ComillasSql(txtDescriSubFamilia.Text) & "'"
                    strValores = strValores & "," & CLng(chkNoDtoPP.Checked)
                    strValores = strValores & "," & objFunciones.PuntosXComas(txtDtoComprasSF.EditValue, False)
                    strValores = strValores & "," & objFunciones.PuntosXComas(txtDtoVentasSF.EditValue, False)

                    lSql = "INSERT INTO " & sTabla & " (strCdSubFamilia, strDescripcion, bolNoDtoPP, numDtoCompras, numDtoVentas) VALUES (" & strValores & ")"
                Else
                    objMsgBoxVoz.Show("El Código " & txtCodigoSubFamilia.Text & " ya existe en las Sub Familias. Utilice otro.", False, False, False, "", "")
                    txtCodigoSubFamilia.Focus()
                    Exit Sub
                End If

                sTipoAnyadido = "ALTA" & vbCrLf & "Sub Familia: " & vbCrLf & txtCodigoSubFamilia.Text

        End Select

        ' This is the single point where the statement built by the chosen branch is executed.
        objFunciones.ExecuteSql(lSql, False, Nothing)

        ' Records the addition under the current user, the window caption, the table name in upper
        ' case and the branch's description text.
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, lblNombreVentana.Text, UCase(sTabla), sTipoAnyadido)

        ' The order matters. CargarTabla reloads the grid so the new row appears, Cancelar then
        ' resets the entry state, and editing of the banded grid is re-enabled last.
        CargarTabla()

        Cancelar()

        BandedGridView1.OptionsBehavior.Editable = True

    End Sub

    ''' <summary>
    ''' Doubles every single quote so that typed text stays inside its quoted SQL literal. For
    ''' example, O'Neil becomes O''Neil, and text without quotes is returned unchanged.
    ''' </summary>
    Private Function ComillasSql(ByVal sTexto As String) As String
        Return Strings.Replace(sTexto, "'", "''")
    End Function

End Class
