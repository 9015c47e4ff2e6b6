Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports Funciones
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Public Class frmVerificacionDatosFiscales

    ''' <summary>
    ''' Selection helper over grdAuxiliarView, created only on the first CargarRegistros call;
    ''' nbEnviarEmail_Click reads each row's "bolSelected" cell to decide which rows get an e-mail.
    ''' </summary>
    Dim GridCheckGroup As GridCheckMarksSelection
    ''' <summary>
    ''' Stays False until the first CargarRegistros finishes, then True; it is also passed to
    ''' CrearColumnasGrid, so later reloads run with True.
    ''' </summary>
    Dim bSoloUnaVez As Boolean
    ''' <summary>
    ''' Public so the caller can set it before the form loads; Load runs CargarRegistros at once,
    ''' which builds its SQL and grid from these three names.
    ''' </summary>
    Public sTabla As String
    ''' <summary>
    ''' Joined on sTabla.numCdCtaBancaria = numID to fetch each record's IBAN.
    ''' </summary>
    Public sTablaBanco As String
    ''' <summary>
    ''' Key column of sTabla; it is the first grid column and identifies the row in the UPDATE made
    ''' after an e-mail edit.
    ''' </summary>
    Public sCampoCodigo As String
    Private clsControlscBuscar As New clsBuscarGridSearchControl

    Private Sub frmVerificacionDatosFiscales_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Buscador Dinámico de Rejilla
        clsControlscBuscar.VincularControlBuscar(Me.grdAuxiliar, Me.grdAuxiliarView, Me.Name, Me.scBuscar, False)

        ' Form setup runs before the grid is filled; clsColorearRejilla is then attached to the
        ' same banded view that CargarRegistros fills.
        objFunciones.InicializaForm(Me, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdAuxiliarView, False)

        CargarRegistros()

    End Sub

    ''' <summary>
    ''' Builds the query and a nine-row column layout, binds the result to the grid, then makes the
    ''' E-mail column editable.
    ''' </summary>
    Private Sub CargarRegistros()

        Dim objStruAux As New DiseñoGrid
        Dim objDS As New DataSet
        Dim strSql As String

        ' The LEFT OUTER JOIN keeps records that have no matching bank row; for those strIBAN
        ' comes back null, and the e-mail shows an empty IBAN.
        strSql = "SELECT " & sTabla & "." & sCampoCodigo & ", " & sTabla & ".strNombre, " & sTabla & ".strNif, " & sTabla & ".strDomici, " & sTabla _
            & ".strCodPos, " & sTabla & ".strPoblaci, " & sTabla & ".strProvinc, " & sTabla _
            & ".strEmail, " & sTablaBanco & ".strIBAN" &
            " FROM " & sTabla & " LEFT OUTER JOIN " &
            sTablaBanco & " ON " & sTabla & ".numCdCtaBancaria = " & sTablaBanco _
            & ".numID"

        ' Bounds (8, 3) give nine rows, 0 to 8, one per selected field, each holding caption,
        ' field name, width and type at indexes 0 to 3.
        ReDim objStruAux.sDatosGridView(8, 3)
        objStruAux.sDatosGridView(0, 0) = "Código"
        objStruAux.sDatosGridView(0, 1) = sCampoCodigo ' Nombre en la base de datos
        objStruAux.sDatosGridView(0, 2) = "100"
        objStruAux.sDatosGridView(0, 3) = "Texto"

        objStruAux.sDatosGridView(1, 0) = "Nombre"
        objStruAux.sDatosGridView(1, 1) = "strNombre"
        objStruAux.sDatosGridView(1, 2) = "300"
        objStruAux.sDatosGridView(1, 3) = "Texto"

        objStruAux.sDatosGridView(2, 0) = "NIF"
        objStruAux.sDatosGridView(2, 1) = "strNif"
        objStruAux.sDatosGridView(2, 2) = "150"
        objStruAux.sDatosGridView(2, 3) = "Texto"

        objStruAux.sDatosGridView(3, 0) = "Domicilio"
        objStruAux.sDatosGridView(3, 1) = "strDomici"
        objStruAux.sDatosGridView(3, 2) = "300"
        objStruAux.sDatosGridView(3, 3) = "Texto"

        objStruAux.sDatosGridView(4, 0) = "Código Postal"
        objStruAux.sDatosGridView(4, 1) = "strCodPos"
        objStruAux.sDatosGridView(4, 2) = "120"
        objStruAux.sDatosGridView(4, 3) = "Texto"

        objStruAux.sDatosGridView(5, 0) = "Población"
        objStruAux.sDatosGridView(5, 1) = "strPoblaci"
        objStruAux.sDatosGridView(5, 2) = "200"
        objStruAux.sDatosGridView(5, 3) = "Texto"

        objStruAux.sDatosGridView(6, 0) = "Provincia"
        objStruAux.sDatosGridView(6, 1) = "strProvinc"
        objStruAux.sDatosGridView(6, 2) = "200"
        objStruAux.sDatosGridView(6, 3) = "Texto"

        objStruAux.sDatosGridView(7, 0) = "E-mail"
        objStruAux.sDatosGridView(7, 1) = "strEmail"
        objStruAux.sDatosGridView(7, 2) = "200"
        objStruAux.sDatosGridView(7, 3) = "Texto"

        objStruAux.sDatosGridView(8, 0) = "IBAN"
        objStruAux.sDatosGridView(8, 1) = "strIBAN"
        objStruAux.sDatosGridView(8, 2) = "200"
        objStruAux.sDatosGridView(8, 3) = "Texto"

        ' The same layout array and SQL are used for both columns and data, so each field name in
        ' column 1 must match a column the query returns.
        grdAuxiliar.DataSource = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAuxiliarView, sTabla, objStruAux.sDatosGridView,
                                                                    sTabla, UCase(sTabla), strSql, False, bSoloUnaVez, False, False, False, Nothing)

        ' 08.06.22 evita multiples Columnas de seleccion
        If Not bSoloUnaVez Then GridCheckGroup = New GridCheckMarksSelection(grdAuxiliarView)
        bSoloUnaVez = True

        ' Permite modificar el campo E-mail
        Me.grdAuxiliarView.OptionsBehavior.Editable = True
        ' The view is made editable, but only strEmail is explicitly allowed; edits here raise
        ' CellValueChanged, which offers to save the new address.
        Me.grdAuxiliarView.Columns("strEmail").OptionsColumn.AllowEdit = True

    End Sub

    ''' <summary>
    ''' After a Yes, walks the view's rows and, for each checked row with a non-empty address,
    ''' builds and sends one message; a failed send only raises an alert, and the loop goes on to
    ''' the next row.
    ''' </summary>
    Private Sub nbEnviarEmail_Click(sender As Object, e As EventArgs) Handles nbEnviarEmail.Click

        Dim objXtraReportAux As New DevExpress.XtraReports.UI.XtraReport
        Dim msgResp As MsgBoxResult
        Dim iCta As Integer
        Dim bEnvio As Boolean
        Dim sTxtEmail As String
        Dim sCta As String

        msgResp = objMsgBoxVoz.Show("¿Desea Enviar un E-mail a los " & sTabla & " Seleccionados?", False, True, False, "", "")
        If msgResp = MsgBoxResult.Yes Then

            ' RowCount counts the rows the view currently shows, so rows hidden by the search
            ' filter are not visited even if they were checked.
            For iCta = 0 To Me.grdAuxiliarView.RowCount - 1

                If Me.grdAuxiliarView.GetRowCellValue(iCta, "bolSelected") = True Then

                    ' Coge la dirección de Email si además del Cliente es Transportista
                    If objFunciones.QuitarNulo(Me.grdAuxiliarView.GetRowCellValue(iCta, "sEmail")) <> "" Then
                        sCta = objFunciones.QuitarNulo(Me.grdAuxiliarView.GetRowCellValue(iCta, "sEmail"))
                    Else
                        sCta = objFunciones.QuitarNulo(Me.grdAuxiliarView.GetRowCellValue(iCta, "strEmail"))
                    End If

                    ' Rows with no address are skipped with no message to the user.
                    If sCta <> "" Then
                        ' The body lists the row's fiscal data and IBAN, with QuitarNulo applied
                        ' to every cell so empty cells print as blanks.
                        sTxtEmail = "Hola," & vbCrLf & vbCrLf &
                                "Nos dirigimos a usted para solicitar su colaboración en la verificación de sus datos fiscales y la cuenta bancaria que tenemos registrada en nuestro sistema." & vbCrLf &
                                "A continuación, le proporcionamos la información que tenemos actualmente:" & vbCrLf & vbCrLf &
                                "Datos Fiscales:" & vbCrLf &
                                "Nombre: " & objFunciones.QuitarNulo(Me.grdAuxiliarView.GetRowCellValue(iCta, "strNombre")) & vbCrLf &
                                "NIF: " & objFunciones.QuitarNulo(Me.grdAuxiliarView.GetRowCellValue(iCta, "strNif")) & vbCrLf &
                                "Domicilio: " & objFunciones.QuitarNulo(Me.grdAuxiliarView.GetRowCellValue(iCta, "strDomici")) & vbCrLf &
                                "Código Postal: " & objFunciones.QuitarNulo(Me.grdAuxiliarView.GetRowCellValue(iCta, "strCodPos")) & vbCrLf &
                                "Población: " & objFunciones.QuitarNulo(Me.grdAuxiliarView.GetRowCellValue(iCta, "strPoblaci")) & vbCrLf &
                                "Provincia: " & objFunciones.QuitarNulo(Me.grdAuxiliarView.GetRowCellValue(iCta, "strProvinc")) & vbCrLf & vbCrLf &
                                "Cuenta Bancaria:" & vbCrLf &
                                "IBAN: " & objFunciones.QuitarNulo(Me.grdAuxiliarView.GetRowCellValue(iCta, "strIBAN")) & vbCrLf & vbCrLf &
                                "Le rogamos que revise detenidamente esta información y nos comunique cualquier discrepancia o actualización necesaria." & vbCrLf &
                                "Puede responder a este correo electrónico o ponerse en contacto con nosotros" & vbCrLf
                        ' The signature takes the company name from the general configuration and
                        ' adds a fixed department line.
                        sTxtEmail = sTxtEmail & vbCrLf & objConfiguracion.struConfiGeneral.NombreEmpresa
                        sTxtEmail = sTxtEmail & vbCrLf & "Departamento Administración"

                        ' EnvioEmails returns False on failure; the subject is fixed and the two
                        ' Nothing arguments are passed the same way for every row.
                        bEnvio = objEnviarEmails.EnvioEmails(sCta, "Verificación de Datos Fiscales y Cuenta Bancaria",
                                                               sTxtEmail, Nothing, Nothing, False, False)
                        If Not bEnvio Then objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & sCta, Nothing)

                    End If
                End If

            Next

        End If

    End Sub
    ''' <summary>
    ''' Disposes the form's controls through DisposeAll, then the form itself.
    ''' </summary>
    Private Sub frmVerificacionDatosFiscales_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Runs on every cell edit; only String-typed columns reach the Case, and any other column type
    ''' does nothing.
    ''' </summary>
    Private Sub GridVtosViewT_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdAuxiliarView.CellValueChanged
        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        Dim sSqlAux As String
        Dim msgResp As MsgBoxResult

        Select Case e.Column.ColumnType

            Case Type.GetType("System.String")
                msgResp = objMsgBoxVoz.Show("¿Desea Actualiza el E-mail en la Ficha del Cliente?", False, True, False, "", "")
                ' Answering No leaves the edited value in the grid, but the table keeps the old
                ' one.
                If msgResp = MsgBoxResult.No Then Exit Sub

                sSqlAux = "UPDATE " & sTabla & " Set strEmail='" & Replace(objFunciones.QuitarNulo(e.Value), "'", "''") & "' WHERE " & sCampoCodigo & " =" & view.GetRowCellValue(e.RowHandle, sCampoCodigo)
                ' The statement is sent with no check on its result, and the grid is not reloaded
                ' afterwards.
                objFunciones.ExecuteSql(sSqlAux, False, Nothing)

        End Select
    End Sub

End Class
