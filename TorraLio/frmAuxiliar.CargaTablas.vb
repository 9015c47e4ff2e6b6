Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraBars.Controls
Imports DevExpress.Utils.Frames
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports System.Runtime.InteropServices
Imports DevExpress.XtraGrid
Imports DevExpress.Schedule
Imports System.IO.Compression
Imports DevExpress.XtraGantt.Drawing
Imports DevExpress.Utils.Serialization
Imports DevExpress.XtraRichEdit.Commands
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' This method loads the table named by sTabla into BandedGridView1. Each Case sets the query,
    ''' column layout, editable and hidden columns, any drop-down or colour editors, and the window
    ''' label. The code after the Select then locks the key column and records the first other
    ''' column.
    ''' </summary>
    Private Sub CargarTabla()


        ' A new DiseñoGrid is made on each call, so no column list from the table loaded before
        ' carries over. Only its sDatosGridView is used in this method: each Case fills it and
        ' passes it straight to CrearColumnasGrid.
        Dim objDiseñoGrid As New Funciones.DiseñoGrid(True)

        ' There is no Case Else. An unlisted sTabla leaves the grid and lblNombreVentana as they
        ' were, but the code after End Select still runs against whatever the grid already holds.
        Select Case sTabla
            ' Every Case follows one pattern. It sets lSql, fills sDatosGridView, and assigns the
            ' result of CrearColumnasGrid to GridControl.DataSource. It then adjusts single
            ' columns by field name and sets lblNombreVentana. This first table shows both of its
            ' columns, with no hidden key.
            Case "GruposUsuarios"
                ' Inside each Case, sTabla equals that Case label, so only the listed table names
                ' reach these queries.
                lSql = "SELECT numIdGrupo, strDescripcion FROM " & sTabla
                ' Each row holds four strings: header text, field name, a number kept as text, and
                ' a kind such as Texto, Entero, CheckBox or Objeto. The field name is the key
                ' later used with BandedGridView1.Columns.
                objDiseñoGrid.sDatosGridView = {{"Código", "numIdGrupo", "100", "Texto"},
                                          {"Descripción", "strDescripcion", "600", "Texto"}
                                      }
                ' The column tweaks below come after this call because it builds the columns they
                ' look up by field name. Every name passed to Columns(...) in a Case must be a
                ' field in that Case's sDatosGridView, or there is no column to configure.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "GruposUsuarios", objDiseñoGrid.sDatosGridView, UCase("Listado de Grupos de Usuarios"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' Only the description is opened here. numIdGrupo stays visible, and if
                ' ColClavePrincipal names it as the key, the loop after End Select makes it
                ' read-only.
                Me.BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True

                ' lblNombreVentana gets a fixed upper-case heading. Me.Text is set after End
                ' Select from the first band's caption, so the two texts need not match.
                lblNombreVentana.Text = "GRUPOS DE USUARIOS "

            ' GruposPagosHR, Paquetes_Grupos, Paquetes_Cab, EstrategiaComercial_Grupos and
            ' CierreGastosMensuales_Grupos share one shape: a numeric key that is hidden, and an
            ' editable strDescripcion.
            Case "GruposPagosHR"
                ' Because sTabla equals the Case label, this reads from GruposPagosHR.
                lSql = "SELECT numCdGrupo, strDescripcion FROM " & sTabla
                objDiseñoGrid.sDatosGridView = {{"ID", "numCdGrupo", "300", "Texto"},
                                                {"Descripción", "strDescripcion", "750", "Texto"}
                                               }
                ' The third argument repeats the table name. The fourth is the list just filled,
                ' and the upper-cased title follows it. The returned value is what the grid binds
                ' to, so the two column lookups below need this line to have run first.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "GruposPagosHR", objDiseñoGrid.sDatosGridView, UCase("Listado de Grupos de Pagos"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' Only the description becomes editable. The hidden numCdGrupo is never opened, so
                ' a group's code cannot be changed from this grid.
                Me.BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                ' The ID is hidden rather than dropped from the query, so each row still carries
                ' its key.
                Me.BandedGridView1.Columns("numCdGrupo").Visible = False

                ' The label names operator payment groups, which is wording that differs from the
                ' table name.
                lblNombreVentana.Text = "GRUPOS DE PAGOS OPERARIOS "

            ' Paquetes_Grupos adds sTipo to the usual pair. sTipo is shown but not opened for
            ' editing, so it can only be read here.
            Case "Paquetes_Grupos"
                ' sTipo comes third in both the query and the column list, so it is the last grid
                ' column.
                lSql = "SELECT numCdGrupoPaquete, strDescripcion, sTipo FROM " & sTabla
                objDiseñoGrid.sDatosGridView = {{"ID", "numCdGrupoPaquete", "300", "Texto"},
                                                {"Descripción", "strDescripcion", "750", "Texto"},
                                                {"Tipo", "sTipo", "100", "Texto"}
                                               }

                ' The list title speaks of product groups while the table is Paquetes_Grupos. Both
                ' are plain strings passed through, and renaming one does not touch the other.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Paquetes_Grupos", objDiseñoGrid.sDatosGridView, UCase("Listado de Grupos de Productos"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' As in the other group tables, the description is the one field the user types
                ' into.
                Me.BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                ' numCdGrupoPaquete is set up for the grid first and hidden only afterwards,
                ' because the column has to exist before Visible can be set.
                Me.BandedGridView1.Columns("numCdGrupoPaquete").Visible = False

                lblNombreVentana.Text = "GRUPOS DE PRODUCTOS "

            ' Package headers follow the same two-column pattern, keyed by numCdPaquete.
            Case "Paquetes_Cab"
                ' Only the code and the description are read, so any other field of Paquetes_Cab
                ' stays out of this grid.
                lSql = "SELECT numCdPaquete, strDescripcion FROM " & sTabla
                objDiseñoGrid.sDatosGridView = {{"ID", "numCdPaquete", "300", "Texto"},
                                              {"Descripción", "strDescripcion", "750", "Texto"}
                                             }

                ' The band caption passed here is Paquetes_Cab, the same as the table name.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Paquetes_Cab", objDiseñoGrid.sDatosGridView, UCase("Listado de Paquetes de Productos"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The description is editable, so packages are renamed in place in the grid.
                Me.BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                ' The package code is hidden once the grid has built it.
                Me.BandedGridView1.Columns("numCdPaquete").Visible = False

                ' The label reads PAQUETES DE PRODUCTOS, in the same style as the group tables
                ' above.
                lblNombreVentana.Text = "PAQUETES DE PRODUCTOS "

            ' EstrategiaComercial_Grupos has the same query, columns and edit rules as the grupos
            ' tables before it.
            Case "EstrategiaComercial_Grupos"
                ' The two fields mirror the CierreGastosMensuales_Grupos query below, changing
                ' only the table named by sTabla.
                lSql = "SELECT numCdGrupo, strDescripcion FROM " & sTabla
                objDiseñoGrid.sDatosGridView = {{"ID", "numCdGrupo", "300", "Texto"},
                                                        {"Descripción", "strDescripcion", "750", "Texto"}
                                       }
                ' The list title is the generic Listado de Grupos, which this Case shares with
                ' CierreGastosMensuales_Grupos.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "EstrategiaComercial_Grupos", objDiseñoGrid.sDatosGridView, UCase("Listado de Grupos"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                Me.BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                ' numCdGrupo is hidden here as in GruposPagosHR.
                Me.BandedGridView1.Columns("numCdGrupo").Visible = False

                ' This label, GRUPOS plus two spaces, is also used for
                ' CierreGastosMensuales_Grupos, so the label alone does not tell the user which of
                ' the two tables is loaded.
                lblNombreVentana.Text = "GRUPOS  "

            ' This Case repeats the EstrategiaComercial_Grupos setup word for word except for the
            ' table name that sTabla supplies.
            Case "CierreGastosMensuales_Grupos"
                lSql = "SELECT numCdGrupo, strDescripcion FROM " & sTabla
                objDiseñoGrid.sDatosGridView = {{"ID", "numCdGrupo", "300", "Texto"},
                                                        {"Descripción", "strDescripcion", "750", "Texto"}
                                       }
                ' The band caption carries the table name CierreGastosMensuales_Grupos.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "CierreGastosMensuales_Grupos", objDiseñoGrid.sDatosGridView, UCase("Listado de Grupos"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The description is the only editable field.
                Me.BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                ' Hiding the group code leaves the description as the only visible column.
                Me.BandedGridView1.Columns("numCdGrupo").Visible = False

                ' The label is the same as for EstrategiaComercial_Grupos.
                lblNombreVentana.Text = "GRUPOS  "

            ' Revisiones has a numeric numId key and a text revision.
            Case "Revisiones"
                ' The SELECT lists numId first, but the grid order follows sDatosGridView, not the
                ' query.
                lSql = "SELECT numId, strRevision FROM " & sTabla
                ' The revision text is listed before the ID, which puts it first among the
                ' columns.
                objDiseñoGrid.sDatosGridView = {{"Revisión", "strRevision", "750", "Texto"},
                                              {"ID", "numId", "300", "Texto"}
                                             }

                ' The band caption passed is Revisiones, the table name itself.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Revisiones", objDiseñoGrid.sDatosGridView, UCase("Listado de Revisiones"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' strRevision is the only column that can be edited.
                Me.BandedGridView1.Columns("strRevision").OptionsColumn.AllowEdit = True
                ' numId is hidden, which leaves strRevision as the only visible column.
                Me.BandedGridView1.Columns("numId").Visible = False

                ' The label is the plain table title in capitals.
                lblNombreVentana.Text = "REVISIONES "

            ' CategoriasAyto_Detall passes the caption Categorías and the label CATEGORÍAS, much
            ' as the Categorias Case below does, though the two Cases read different tables and
            ' columns.
            Case "CategoriasAyto_Detall"
                ' Each row carries numCdCliente as well as the category text, linking a category
                ' to a client code.
                lSql = "SELECT numId, numCdCliente, strCategoria FROM " & sTabla
                objDiseñoGrid.sDatosGridView = {{"Código", "numCdCliente", "100", "Entero"},
                                              {"Nombre", "strCategoria", "750", "Texto"},
                                              {"ID", "numId", "300", "Texto"}
                                             }

                ' The band caption and title here are those of a general category list, not the
                ' table name.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Categorías", objDiseñoGrid.sDatosGridView, UCase("Listado de Categorías"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' Only the category text is opened. The client code stays read-only, since no line
                ' opens it.
                Me.BandedGridView1.Columns("strCategoria").OptionsColumn.AllowEdit = True
                ' numId is kept in the row for saving but is not shown.
                Me.BandedGridView1.Columns("numId").Visible = False

                ' With the same label as Categorias, the two screens look alike to the user.
                lblNombreVentana.Text = "CATEGORÍAS "

            ' CRM holds stages. The Eventos Case reads IdEtapa and sNombreEtapa from this same
            ' table for its stage lookup.
            Case "CRM"

                ' The table name is written out, and it equals sTabla in this Case.
                lSql = "SELECT ID, IdEtapa, sNombreEtapa, nColor1, nColorTexto, sTamaño, imgFoto, " &
                    " strCalendarioAsociado, bNoMostrarTexto, nProgreso, bMostrarCalendario, nPosicion FROM CRM "

                ' Color1 and ColorFuente are not in the SELECT. They are listed as Objeto next to
                ' the integer columns nColor1 and nColorTexto, which are hidden below, and only
                ' the Objeto pair gets the colour editor. Moving colour values between the two
                ' pairs is not done in this method.
                objDiseñoGrid.sDatosGridView = {{"id", "ID", "100", "Entero"},
                                              {"Código", "IdEtapa", "100", "Entero"},
                                                {"Posición", "nPosicion", "100", "Entero"},
                                              {"Etapa", "sNombreEtapa", "100", "Texto"},
                                              {"Código", "IdEtapa", "100", "Entero"},
                                              {"Color Fondo", "nColor1", "100", "Entero"},
                                              {"Color Fuente", "nColorTexto", "100", "Entero"},
                                              {"Color Fondo", "Color1", "100", "Objeto"},
                                              {"Color Fuente", "ColorFuente", "100", "Objeto"},
                                              {"Imagen", "imgFoto", "100", "Imagen"},
                                              {"Calendario Google", "strCalendarioAsociado", "240", "Texto"},
                                              {"Mostrar en Calendario", "bMostrarCalendario", "150", "CheckBox"},
                                              {"No Mostrar Texto", "bNoMostrarTexto", "150", "CheckBox"}
                                             }
                ' The band caption is Etapas, not the table name. It is also the caption from
                ' which Me.Text is taken after End Select.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Etapas", objDiseñoGrid.sDatosGridView, UCase("Etapas"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The raw colour integers and both identifiers stay in the data but are hidden, so
                ' the row still carries them when edited.
                Me.BandedGridView1.Columns("nColor1").Visible = False
                ' nColorTexto is hidden next to nColor1, for the same reason.
                Me.BandedGridView1.Columns("nColorTexto").Visible = False
                ' The row id ID is hidden but stays available to later code.
                Me.BandedGridView1.Columns("ID").Visible = False
                ' IdEtapa is hidden too. It appears twice in the column list, and this line acts
                ' on whichever column Columns returns for that name.
                Me.BandedGridView1.Columns("IdEtapa").Visible = False
                ' The calendar flag can be ticked directly in the grid.
                Me.BandedGridView1.Columns("bMostrarCalendario").OptionsColumn.AllowEdit = True
                ' The image column is opened so a stage picture can be changed in place.
                Me.BandedGridView1.Columns("imgFoto").OptionsColumn.AllowEdit = True
                ' Color1 is one of the two Objeto columns that the shared colour editor below
                ' serves.
                Me.BandedGridView1.Columns("Color1").OptionsColumn.AllowEdit = True
                ' ColorFuente is opened for the same reason as Color1.
                Me.BandedGridView1.Columns("ColorFuente").OptionsColumn.AllowEdit = True

                ' One editor instance serves both colour columns, so a property change on it
                ' affects both. ShowCustomColors = False limits the picker to the built-in
                ' palettes. Each Case is its own block, which is why repositorycolor can be
                ' declared again in the Cases below.
                Dim repositorycolor As New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
                ' The same ShowCustomColors setting is repeated for each colour editor in
                ' Asistencias, CRM_Tags and Eventos.
                repositorycolor.ShowCustomColors = False
                ' The background colour column uses the shared picker.
                Me.BandedGridView1.Columns("Color1").ColumnEdit = repositorycolor
                ' The font colour column is bound to the very same editor instance.
                Me.BandedGridView1.Columns("ColorFuente").ColumnEdit = repositorycolor

                ' The stage name can be edited.
                Me.BandedGridView1.Columns("sNombreEtapa").OptionsColumn.AllowEdit = True
                ' nPosicion can be edited here, but this method does not sort the rows by it.
                Me.BandedGridView1.Columns("nPosicion").OptionsColumn.AllowEdit = True
                ' The calendar name is opened for editing even when the test below then hides it.
                Me.BandedGridView1.Columns("strCalendarioAsociado").OptionsColumn.AllowEdit = True
                ' The no-text flag is editable, like the other check boxes of this Case.
                Me.BandedGridView1.Columns("bNoMostrarTexto").OptionsColumn.AllowEdit = True

                ' This is paired with the Eventos Case, which hides strCalendarioGoogle when
                ' CalGoogleTipoEvento is False. So the calendar column shows on stages or on event
                ' types, never on both at once.
                If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento Then
                    ' Hiding the column does not clear its value. The row still holds
                    ' strCalendarioAsociado, which just cannot be seen or edited here.
                    Me.BandedGridView1.Columns("strCalendarioAsociado").Visible = False
                End If

                ' ETAPAS is the label whatever the band caption says.
                lblNombreVentana.Text = "ETAPAS"

            ' Asistencias holds calendar concepts that have background and text colours and a
            ' day-lock flag.
            Case "Asistencias"
                ' nCd>0 keeps rows with a code of zero or below out of this list, so they cannot
                ' be seen or edited here.
                lSql = "SELECT nCd, sNombre, nColor,nColorF, bBloquearDia FROM " & sTabla & " WHERE nCd>0"
                ' nColor and nColorF are given the Texto kind and are hidden below. ColorFondo and
                ' ColorTexto are Objeto columns with no field of that name in the SELECT.
                ' bBloquearDia is given the Entero kind, although it is used as a flag.
                objDiseñoGrid.sDatosGridView = {{"Código", "nCd", "100", "Entero"},
                                               {"Nombre", "sNombre", "300", "Texto"},
                                               {"Color", "nColor", "100", "Texto"},
                                               {"ColorF", "nColorF", "100", "Texto"},
                                               {"Fondo", "ColorFondo", "100", "Objeto"},
                                               {"Texto", "ColorTexto", "100", "Objeto"},
                                               {"Bloquear Día Evento", "bBloquearDia", "100", "Entero"}
                                              }

                ' The band caption is Asistencias, the table name.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Asistencias", objDiseñoGrid.sDatosGridView, UCase("Listado de Asistencias"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The stored background number is hidden.
                Me.BandedGridView1.Columns("nColor").Visible = False
                ' The stored text colour number is hidden as well.
                Me.BandedGridView1.Columns("nColorF").Visible = False
                ' The concept name is editable. The code nCd is not opened, so it stays read-only
                ' here.
                Me.BandedGridView1.Columns("sNombre").OptionsColumn.AllowEdit = True
                ' ColorFondo is opened so the picker attached below can be used.
                Me.BandedGridView1.Columns("ColorFondo").OptionsColumn.AllowEdit = True
                ' ColorTexto is opened for the same reason.
                Me.BandedGridView1.Columns("ColorTexto").OptionsColumn.AllowEdit = True
                ' The day-lock flag can be changed in the grid.
                Me.BandedGridView1.Columns("bBloquearDia").OptionsColumn.AllowEdit = True

                ' This is the same colour setup as in CRM: integers hidden, Objeto columns edited
                ' through a shared picker.
                Dim repositorycolor As New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
                ' This Case gets its own editor instance, separate from those of the other Cases.
                repositorycolor.ShowCustomColors = False
                ' Background colour is picked with the shared editor.
                Me.BandedGridView1.Columns("ColorFondo").ColumnEdit = repositorycolor
                ' Text colour uses the same editor.
                Me.BandedGridView1.Columns("ColorTexto").ColumnEdit = repositorycolor

                ' The label says CONCEPTOS CALENDARIO although the table is Asistencias.
                lblNombreVentana.Text = "CONCEPTOS CALENDARIO "

            ' CRM_Tags follows the Asistencias colour layout without the day-lock flag.
            Case "CRM_Tags"
                ' Tags are listed alphabetically.
                lSql = "SELECT numID, sTag, nColor, nColorF FROM " & sTabla & " ORDER BY sTag"
                ' The column list uses the same colour field names as Asistencias (nColor,
                ' nColorF, ColorFondo, ColorTexto), so the same colour handling fits both tables.
                objDiseñoGrid.sDatosGridView = {{"Código", "numID", "100", "Entero"},
                                               {"Tag", "sTag", "300", "Texto"},
                                               {"Color", "nColor", "100", "Texto"},
                                               {"ColorF", "nColorF", "100", "Texto"},
                                               {"Fondo", "ColorFondo", "100", "Objeto"},
                                               {"Texto", "ColorTexto", "100", "Objeto"}
                                              }

                ' The band caption is CRM_Tags.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "CRM_Tags", objDiseñoGrid.sDatosGridView, UCase("Listado de Tags"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The numeric background colour is hidden.
                Me.BandedGridView1.Columns("nColor").Visible = False
                ' The numeric text colour is hidden.
                Me.BandedGridView1.Columns("nColorF").Visible = False
                ' The Objeto background column is editable.
                Me.BandedGridView1.Columns("ColorFondo").OptionsColumn.AllowEdit = True
                ' The Objeto text colour column is editable. Neither sTag nor numID is opened in
                ' this Case.
                Me.BandedGridView1.Columns("ColorTexto").OptionsColumn.AllowEdit = True

                ' This is a separate editor instance for the tag colours.
                Dim repositorycolor As New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
                ' The picker is limited to the built-in palettes here too.
                repositorycolor.ShowCustomColors = False
                ' The background column gets the picker.
                Me.BandedGridView1.Columns("ColorFondo").ColumnEdit = repositorycolor
                ' The text colour column shares it.
                Me.BandedGridView1.Columns("ColorTexto").ColumnEdit = repositorycolor

                ' TAGS is the label.
                lblNombreVentana.Text = "TAGS "

            ' Barcode groupings come from SELECT * and pass five fields to the grid design.
            Case "ArticulosAgrupacionEan"
                ' No column is opened for editing in this Case, so editability stays as
                ' CrearColumnasGrid set it.
                lSql = "SELECT * FROM " & sTabla
                ' strCodBarrasAgrupacion is given the Entero kind even though its name begins with
                ' str.
                objDiseñoGrid.sDatosGridView = {{"Código", "strCodBarrasAgrupacion", "130", "Entero"},
                                               {"Descripción", "strDescripcion", "250", "Texto"},
                                               {"Familia", "strFamilia", "100", "Texto"},
                                               {"Ubicación", "strUbicacion", "100", "Texto"},
                                               {"Nombre Agrupación", "strNotas", "300", "Texto"}
                                      }
                ' The caption and title are long descriptive texts, not the table name.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Agrupaciones Códigos de Barras", objDiseñoGrid.sDatosGridView, UCase("Listado de Agrupaciones de Códigos de Barras"), Me.sTabla, lSql, False, False, False, False, False, Nothing)

                ' The label mirrors the caption in capitals.
                lblNombreVentana.Text = "AGRUPACIONES DE CÓDIGOS DE BARRAS "

            ' ControlVehiculos is the richest plain table here, with dates, an image and a
            ' fixed-choice type.
            Case "ControlVehiculos"
                ' The table name is written out, and it equals sTabla in this Case.
                lSql = "SELECT * FROM ControlVehiculos ORDER BY strMarca "
                ' numId is listed first but hidden below. The four Fecha columns hold inspection,
                ' last service and insurance start and end dates.
                objDiseñoGrid.sDatosGridView = {{"ID", "numId", "50", "Entero"},
                                               {"Matricula", "strMatricula", "100", "Texto"},
                                               {"Marca", "strMarca", "120", "Texto"},
                                               {"Modelo", "strModelo", "150", "Texto"},
                                               {"Tipo", "strTipoCV", "100", "Texto"},
                                               {"F. ITV", "fecFechaITV", "100", "Fecha"},
                                               {"F. Ult.Rev.", "fecFechaUltRev", "100", "Fecha"},
                                               {"F. Inicio Seguro", "fecFechaDesSeg", "100", "Fecha"},
                                               {"F. Fin Seguro", "fecFechaHasSeg", "100", "Fecha"},
                                               {"Foto", "imgFoto", "250", "Imagen"},
                                               {"PMA", "strPMA", "150", "Texto"},
                                               {"Encargado", "strEncargado", "150", "Texto"},
                                               {"Bastidor", "strBastidor", "150", "Texto"},
                                               {"Datos GPS", "strDatosGPS", "350", "Texto"},
                                               {"Notas", "strNotas", "350", "Texto"}
                                      }
                ' The literal table name equals sTabla in this Case.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Control Vehículos", objDiseñoGrid.sDatosGridView, UCase("Listado de Control Vehiculos"), "ControlVehiculos", lSql, False, False, False, False, False, Nothing)
                ' The vehicle id is hidden once the column exists.
                Me.BandedGridView1.Columns("numId").Visible = False

                ' The brand is editable.
                Me.BandedGridView1.Columns("strMarca").OptionsColumn.AllowEdit = True
                ' The model is editable.
                Me.BandedGridView1.Columns("strModelo").OptionsColumn.AllowEdit = True
                ' The type is opened here and again near the end of this Case, and both lines set
                ' the same value.
                Me.BandedGridView1.Columns("strTipoCV").OptionsColumn.AllowEdit = True
                ' The plate number is editable.
                Me.BandedGridView1.Columns("strMatricula").OptionsColumn.AllowEdit = True
                ' The chassis number is editable.
                Me.BandedGridView1.Columns("strBastidor").OptionsColumn.AllowEdit = True

                ' The inspection date is editable.
                Me.BandedGridView1.Columns("fecFechaITV").OptionsColumn.AllowEdit = True
                ' The last service date is editable.
                Me.BandedGridView1.Columns("fecFechaUltRev").OptionsColumn.AllowEdit = True
                ' The insurance start date is editable.
                Me.BandedGridView1.Columns("fecFechaDesSeg").OptionsColumn.AllowEdit = True
                ' The insurance end date is editable.
                Me.BandedGridView1.Columns("fecFechaHasSeg").OptionsColumn.AllowEdit = True

                ' strPMA is editable.
                Me.BandedGridView1.Columns("strPMA").OptionsColumn.AllowEdit = True
                ' The person in charge is editable.
                Me.BandedGridView1.Columns("strEncargado").OptionsColumn.AllowEdit = True
                ' The GPS data text is editable.
                Me.BandedGridView1.Columns("strDatosGPS").OptionsColumn.AllowEdit = True
                ' Notes are editable. Of the listed columns, only numId and imgFoto are not opened
                ' in this Case.
                Me.BandedGridView1.Columns("strNotas").OptionsColumn.AllowEdit = True

                ' The label is set before the combo editor is built, which has no effect on the
                ' result.
                lblNombreVentana.Text = "CONTROL DE VEHÍCULOS "

                ' DisableTextEditor lets the user pick only one of the three listed types, with no
                ' free text. The item is added to the grid's RepositoryItems before it is attached
                ' to the column.
                Dim repositoryMediaImage As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox

                ' These three strings are the only values the type editor offers.
                repositoryMediaImage.Items.AddRange(New String() {"Turismo", "Furgoneta", "Camión"})
                ' With the text editor disabled, a value outside the list cannot be typed into
                ' strTipoCV from the grid.
                repositoryMediaImage.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor

                ' The combo is registered with the grid's repository.
                GridControl.RepositoryItems.Add(repositoryMediaImage)
                ' The combo is attached to the type column by field name.
                Me.BandedGridView1.Columns("strTipoCV").ColumnEdit = repositoryMediaImage
                ' Column AllowEdit only takes effect while the view itself is editable. Within
                ' this method, only ControlVehiculos and FE_CentrosAdmin set Editable explicitly;
                ' the other Cases keep whatever CrearColumnasGrid left.
                Me.BandedGridView1.OptionsBehavior.Editable = True
                ' This repeats the AllowEdit set earlier in this Case for strTipoCV.
                Me.BandedGridView1.Columns("strTipoCV").OptionsColumn.AllowEdit = True

            ' FE_CentrosAdmin lists administrative centres. aceDuplicar_Click copies the focused
            ' row of this grid into a new row of sTabla.
            Case "FE_CentrosAdmin"

                ' This flag picks between the full list and the sFiltro-restricted one, and it
                ' also decides whether rows are grouped by client at the end of this Case.
                If bTodosCentrosAdmin = True Then
                    ' Inside each client, centres are ordered by role.
                    lSql = "SELECT * FROM FE_CentrosAdmin ORDER BY strNombre, strTipoRol "
                Else
                    ' sFiltro sits between the table name and ORDER BY, and a space is already
                    ' written before it. So it may hold only a WHERE clause or be empty. When
                    ' empty, every centre is listed, ordered by role alone and not grouped by
                    ' client.
                    lSql = "SELECT * FROM FE_CentrosAdmin " & sFiltro & " ORDER BY strTipoRol "
                End If

                ' numCdCliente is not in this list. SELECT * still brings it into each row, which
                ' is where aceDuplicar_Click reads it through GetFocusedDataRow. The other fields
                ' that method copies all appear here.
                objDiseñoGrid.sDatosGridView = {{"ID", "numId", "50", "Entero"},
                                               {"Cliente", "strNombre", "350", "Texto"},
                                               {"Número", "strNumero", "120", "Texto"},
                                               {"Tipo Rol", "strTipoRol", "100", "Texto"},
                                               {"Contacto", "strContacto", "250", "Texto"},
                                               {"Email", "strEmail", "50", "Texto"},
                                               {"Teléfono", "strTel", "150", "Texto"},
                                               {"Observaciones", "strNotas", "150", "Texto"},
                                               {"Domicilio", "strDomici", "250", "Texto"},
                                               {"C.P.", "strCodPos", "50", "Texto"},
                                               {"Población", "strPoblaci", "150", "Texto"},
                                               {"Provincia", "strProvinc", "150", "Texto"},
                                               {"País", "strPais", "150", "Texto"}
                                               }
                ' The table name is written out, equal to sTabla here. aceDuplicar_Click inserts
                ' into sTabla using these same field names, so renaming a field in this list means
                ' changing that INSERT too.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Centros Administrativos", objDiseñoGrid.sDatosGridView, UCase("Listado de Centros Administrativos"), "FE_CentrosAdmin", lSql, False, False, False, False, False, Nothing)

                ' The client name is hidden as a plain column. When all centres are shown, it is
                ' used for grouping below. When filtered, the rows presumably belong to one client
                ' named elsewhere.
                Me.BandedGridView1.Columns("strNombre").Visible = False
                ' numId is hidden. aceDuplicar_Click gives a copy a new numId from
                ' ContadorPorMaximo rather than copying it.
                Me.BandedGridView1.Columns("numId").Visible = False
                ' The centre number is editable.
                Me.BandedGridView1.Columns("strNumero").OptionsColumn.AllowEdit = True
                ' The role is opened here, and the combo below restricts its values.
                Me.BandedGridView1.Columns("strTipoRol").OptionsColumn.AllowEdit = True
                ' The contact name is editable.
                Me.BandedGridView1.Columns("strContacto").OptionsColumn.AllowEdit = True
                ' The email address is editable.
                Me.BandedGridView1.Columns("strEmail").OptionsColumn.AllowEdit = True
                ' The phone number is editable.
                Me.BandedGridView1.Columns("strTel").OptionsColumn.AllowEdit = True
                ' The street address is editable.
                Me.BandedGridView1.Columns("strDomici").OptionsColumn.AllowEdit = True
                ' The postal code is editable in the grid. The CodPos lookup in
                ' txtCodPosFE_KeyDown belongs to the edit panel, not to this column.
                Me.BandedGridView1.Columns("strCodPos").OptionsColumn.AllowEdit = True
                ' The town is editable.
                Me.BandedGridView1.Columns("strPoblaci").OptionsColumn.AllowEdit = True
                ' The province is editable.
                Me.BandedGridView1.Columns("strProvinc").OptionsColumn.AllowEdit = True
                ' The country is editable.
                Me.BandedGridView1.Columns("strPais").OptionsColumn.AllowEdit = True
                ' Notes are editable. Of the listed columns, only the hidden numId and strNombre
                ' are not opened in this Case.
                Me.BandedGridView1.Columns("strNotas").OptionsColumn.AllowEdit = True

                ' The label does not change with bTodosCentrosAdmin, even though the query does.
                lblNombreVentana.Text = "CENTROS ADMINISTRATIVOS "

                ' The role can only be one of the three listed values; typing is disabled for the
                ' same reason as the vehicle type.
                Dim repositoryMediaImage As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox

                ' These three values are the only ones the grid editor offers. cboTipoRolFE on the
                ' edit panel is a separate control, which Cancelar clears.
                repositoryMediaImage.Items.AddRange(New String() {"Contable", "Tramitadora", "Gestor"})
                repositoryMediaImage.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor

                ' The combo is added to the grid's repository before it is attached, as in
                ' ControlVehiculos.
                GridControl.RepositoryItems.Add(repositoryMediaImage)
                ' The role column gets the fixed-choice editor.
                Me.BandedGridView1.Columns("strTipoRol").ColumnEdit = repositoryMediaImage
                ' The view is made editable so that the per-column AllowEdit values set above take
                ' effect.
                Me.BandedGridView1.OptionsBehavior.Editable = True
                ' This repeats the role's AllowEdit set earlier in this Case.
                Me.BandedGridView1.Columns("strTipoRol").OptionsColumn.AllowEdit = True

                ' bTodosCentrosAdmin is tested a second time here, after the columns and editors
                ' exist, because grouping needs the strNombre column to be built.
                If bTodosCentrosAdmin = True Then
                    ' Grouping by strNombre happens only in the unfiltered view, matching the
                    ' ORDER BY strNombre of that query.
                    objFunciones.CrearGrupoGRID(Me.GridControl, Me.BandedGridView1, "strNombre", False, 1)
                End If

            ' Categorias has a numeric code and a name.
            Case "Categorias"
                ' Only numCodigo and strNombre are read.
                lSql = "SELECT numCodigo, strNombre FROM " & sTabla
                objDiseñoGrid.sDatosGridView = {{"Código", "numCodigo", "100", "Entero"},
                                               {"Nombre", "strNombre", "300", "Texto"}
                                      }
                ' The band caption here is Categorias, without the accent that the
                ' CategoriasAyto_Detall caption carries.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Categorias", objDiseñoGrid.sDatosGridView, UCase("Listado de Categorías"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' Only the name is editable.
                Me.BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True

                ' This label is shared with CategoriasAyto_Detall.
                lblNombreVentana.Text = "CATEGORÍAS "

            ' Coeficientes maps a number of days to a rental coefficient.
            Case "Coeficientes"
                ' SELECT * is used, but only numDia and numCoef are described for the grid.
                lSql = "SELECT * FROM " & sTabla
                ' numCoef uses the Cantidad kind, while the day count is Entero.
                objDiseñoGrid.sDatosGridView = {{"Días", "numDia", "100", "Entero"},
                                               {"Coeficiente", "numCoef", "100", "Cantidad"}
                                      }
                ' The band caption is Coeficientes.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Coeficientes", objDiseñoGrid.sDatosGridView, UCase("Listado de Coeficientes"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The day count is opened for editing. If ColClavePrincipal names numDia as the
                ' key, the loop after End Select locks it again.
                Me.BandedGridView1.Columns("numDia").OptionsColumn.AllowEdit = True
                ' The coefficient is editable.
                Me.BandedGridView1.Columns("numCoef").OptionsColumn.AllowEdit = True

                ' The label specifies rental coefficients.
                lblNombreVentana.Text = "COEFICIENTES DE ALQUILER "

            ' Cajas holds cash boxes, each with an accounting account.
            Case "Cajas"
                ' The three fields match the txtIdCaja, txtNombreCaja and txtCuentaCaja editors
                ' that Cancelar clears.
                lSql = "SELECT numCodigo, strNombre,strCtaContable FROM " & sTabla
                objDiseñoGrid.sDatosGridView = {{"Código", "numCodigo", "100", "Entero"},
                                               {"Nombre", "strNombre", "300", "Texto"},
                                               {"Cuenta", "strCtaContable", "300", "Texto"}
                                      }
                ' The band caption is Cajas.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Cajas", objDiseñoGrid.sDatosGridView, UCase("Listado de Cajas"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The name is editable.
                Me.BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True
                ' The account can be edited next to the name. numCodigo is not opened here.
                Me.BandedGridView1.Columns("strCtaContable").OptionsColumn.AllowEdit = True

                ' CAJAS is the label.
                lblNombreVentana.Text = "CAJAS "

            ' Tecnicos also feeds the technician picker: BandedGridView1_DoubleClick copies
            ' numCdTecnico, strDescripcion and numPrecio from the focused row when
            ' bTecnicosDeDocumentos is set.
            Case "Tecnicos"
                ' These three fields are the ones that double-click handler reads by name, so
                ' renaming any of them breaks the pick.
                lSql = "SELECT numCdTecnico, strDescripcion, numPrecio FROM " & sTabla
                objDiseñoGrid.sDatosGridView = {{"Código", "numCdTecnico", "100", "Entero"},
                                               {"Decricpión", "strDescripcion", "300", "Texto"},
                                               {"Precio", "numPrecio", "110", "Precio"}
                                      }
                ' The band caption and the title are both Técnicos.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Técnicos", objDiseñoGrid.sDatosGridView, UCase("Técnicos"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The description is editable.
                Me.BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                ' The price uses the Precio kind and is editable.
                Me.BandedGridView1.Columns("numPrecio").OptionsColumn.AllowEdit = True
                ' The title is translated only when a language is selected; otherwise the fixed
                ' Spanish text is used.
                If String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) = False Then
                    ' TraducirTexto receives the key TECNICOS without the trailing space that the
                    ' fixed text below has.
                    lblNombreVentana.Text = objFunciones.TraducirTexto("TECNICOS", False)
                Else
                    ' Without a selected language, the fixed label keeps its trailing space like
                    ' the other Cases.
                    lblNombreVentana.Text = "TECNICOS "
                End If

                ' The code is hidden after the label is set. GetFocusedRowCellValue in the
                ' double-click pick still reads it from the row.
                Me.BandedGridView1.Columns("numCdTecnico").Visible = False

            ' TiposCliPro is a two-column code and name table for client and supplier types.
            Case "TiposCliPro"
                ' Only the code and the name are read.
                lSql = "SELECT numCdTipoCliPro, strNombre FROM " & sTabla
                objDiseñoGrid.sDatosGridView = {{"Código", "numCdTipoCliPro", "100", "Entero"},
                                               {"Tipo", "strNombre", "300", "Texto"}
                                      }
                ' The band caption is Tipos.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Tipos", objDiseñoGrid.sDatosGridView, UCase("Listado de Tipos"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The name is editable.
                Me.BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True

                ' The label mixes upper and lower case in "y".
                lblNombreVentana.Text = "TIPOS DE CLIENTES y PROVEEDORES "

            ' Zonas uses the same two-column shape, keyed by numCdZona.
            Case "Zonas"
                ' Only the code and the zone name are read.
                lSql = "SELECT numCdZona, strNombre FROM " & sTabla
                objDiseñoGrid.sDatosGridView = {{"Código", "numCdZona", "100", "Entero"},
                                               {"Zona", "strNombre", "300", "Texto"}
                                      }
                ' The band caption is Zonas.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Zonas", objDiseñoGrid.sDatosGridView, UCase("Listado de Zonas"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The zone name is editable.
                Me.BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True

                ' ZONAS is the label.
                lblNombreVentana.Text = "ZONAS "

            ' Rutas is the same shape, with a wider name column of 500.
            Case "Rutas"
                ' Only the code and the route name are read.
                lSql = "SELECT numCdRuta, strNombre FROM " & sTabla
                objDiseñoGrid.sDatosGridView = {{"Código", "numCdRuta", "100", "Entero"},
                                               {"Ruta", "strNombre", "500", "Texto"}
                                      }
                ' The band caption is Rutas.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Rutas", objDiseñoGrid.sDatosGridView, UCase("Listado de Rutas"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The route name is editable.
                Me.BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True

                ' RUTAS is the label.
                lblNombreVentana.Text = "RUTAS "

            ' UndMedida lists units of measure, keyed by numCodigo.
            Case "UndMedida"
                ' Only the code and the unit name are read.
                lSql = "SELECT numCodigo, strNombre FROM " & sTabla
                objDiseñoGrid.sDatosGridView = {{"Código", "numCodigo", "100", "Entero"},
                                               {"Unidad Medida", "strNombre", "300", "Texto"}
                                      }
                ' The band caption is the readable Unidades Medida, not the table name.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Unidades Medida", objDiseñoGrid.sDatosGridView, UCase("Listado de Unidades Medida"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The unit name is editable.
                Me.BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True

                ' The label spells out UNIDADES DE MEDIDA.
                lblNombreVentana.Text = "UNIDADES DE MEDIDA "

            ' Grupos holds document groups, keyed by numCdGrupo.
            Case "Grupos"
                ' Only the code and the group name are read.
                lSql = "SELECT numCdGrupo, strNombre FROM " & sTabla

                objDiseñoGrid.sDatosGridView = {{"Código", "numCdGrupo", "100", "Entero"},
                                               {"Grupo", "strNombre", "300", "Texto"}
                                      }
                ' The band caption is Grupos.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Grupos", objDiseñoGrid.sDatosGridView, UCase("Listado de Grupos"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The group name is editable.
                Me.BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True

                ' The label calls them document groups, which sets them apart from the other group
                ' tables.
                lblNombreVentana.Text = "GRUPOS DOCUMENTOS "

            ' Eventos holds event types. BandedGridView1_DoubleClick opens frmSgtoEventos from
            ' this grid using nCdEvento and sNombreEvento of the focused row.
            Case "Eventos"

                ' The user lookup is filled before the grid is built and is not tied to a grid
                ' column in this method.
                objSlueGrid.CargarUsuarios(slueUsuarioEventoView, slueUsuarioEvento, "", False)
                ' The group information label is shown for Eventos, GrupoRef and SubGrupoRef only.
                ' It is not hidden again in this method.
                lblInfoGrupos.Visible = True

                ' The query lists every field that gets a column, except the Objeto colour columns
                ' ColorEvento and ColorTextoEvento, which are not selected.
                lSql = "SELECT nCdEvento, sNombreEvento, numGastosFijos, sNombre, bNoGenerarHR, " &
                       " sLugar, sUsuario, bMostrar, bolObligados, strCalendarioGoogle, sSeriePreTipoEvento, strFormatoPresu, strFormatoFactu, nCdCliente, IdEtapa, " &
                       "nColorEvento, nColorTextoEvento FROM " & sTabla

                ' Two lookup columns hold codes, not names: nCdCliente stores a client code, and
                ' IdEtapa stores a CRM stage id. The lookups below attach to them by these field
                ' names.
                objDiseñoGrid.sDatosGridView = {{"Código", "nCdEvento", "80", "Entero"},
                                               {"Evento", "sNombreEvento", "220", "Texto"},
                                               {"Gastos Fijos", "numGastosFijos", "100", "Importe"},
                                               {"Nombre", "sNombre", "100", "Texto"},
                                               {"No Generar Hojas de Ruta", "bNoGenerarHR", "150", "CheckBox"},
                                               {"Lugar", "sLugar", "100", "Texto"},
                                               {"Usuario", "sUsuario", "100", "Texto"},
                                               {"Cliente", "nCdCliente", "90", "Entero"},
                                               {"Etapa", "IdEtapa", "90", "Entero"},
                                               {"Mostrar en Calendario", "bMostrar", "150", "CheckBox"},
                                               {"Color Fondo", "nColorEvento", "100", "Entero"},
                                               {"Color Fuente", "nColorTextoEvento", "100", "Entero"},
                                               {"Color Fondo", "ColorEvento", "100", "Objeto"},
                                               {"Color Fuente", "ColorTextoEvento", "100", "Objeto"},
                                               {"Calendario Google", "strCalendarioGoogle", "100", "Texto"},
                                               {"Campos Obligados Nº PAX, Día ó Noche", "bolObligados", "150", "CheckBox"},
                                               {"Serie Predeterminada Presupuestos", "sSeriePreTipoEvento", "120", "Texto"},
                                               {"Formato Impresión Presupuestos", "strFormatoPresu", "200", "Texto"},
                                               {"Formato Impresión Facturas", "strFormatoFactu", "200", "Texto"}
                                              }
                ' lSql is reused for the lookup queries below. After this Case it holds the
                ' Clientes query, not the grid query passed to CrearColumnasGrid. SubCuentas and
                ' Familias leave it the same way.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Eventos", objDiseñoGrid.sDatosGridView, "TIPOS DE EVENTO", Me.sTabla, lSql, False, False, False, False, False, Nothing)

                'LLENAR SLUE DE INFORMES FORMATO PRESUPUESTOS Y FACTURAS

                lSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Factura de Ventas'"
                ' The lookup is attached to strFormatoFactu and filled only with report format
                ' rows of the invoice group, so the column stores an sNombreReport value. The grid
                ' column must already exist, which is why this follows CrearColumnasGrid.
                objDesignerGridBand.LlenarSlueEnGrid(lSql, Me.BandedGridView1, "sNombreReport", "Informe", 80, "sNombreReport", "Descripción", 150, "strFormatoFactu", True, True, False, "", "", 0, False, Nothing)
                ' This query differs from the invoice one only in its sGrupo filter.
                lSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Presupuesto de Ventas'"
                ' This does the same for strFormatoPresu, restricted to the quotation report
                ' group.
                objDesignerGridBand.LlenarSlueEnGrid(lSql, Me.BandedGridView1, "sNombreReport", "Informe", 80, "sNombreReport", "Descripción", 150, "strFormatoPresu", True, True, False, "", "", 0, False, Nothing)

                ' Llenar Slue de Etapas
                lSql = "SELECT IdEtapa, sNombreEtapa FROM CRM"
                ' The stage lookup reads the CRM table edited in the CRM Case, so stages added
                ' there become choices for IdEtapa here.
                objDesignerGridBand.LlenarSlueEnGrid(lSql, Me.BandedGridView1, "IdEtapa", "ID", 80, "sNombreEtapa", "Etapa", 150, "IdEtapa", False, False, False, "", "", 0, False, Nothing)

                'Llenar Slue de Cliente
                lSql = "SELECT numCdCliente, strNombre FROM Clientes"
                ' Every client is loaded into this lookup, with no filter.
                objDesignerGridBand.LlenarSlueEnGrid(lSql, Me.BandedGridView1, "numCdCliente", "Código", 80, "strNombre", "Cliente", 150, "nCdCliente", False, False, False, "", "", 0, False, Nothing)


                ' The event name is editable.
                Me.BandedGridView1.Columns("sNombreEvento").OptionsColumn.AllowEdit = True
                ' Fixed costs, of the Importe kind, are editable.
                Me.BandedGridView1.Columns("numGastosFijos").OptionsColumn.AllowEdit = True
                ' sNombre is editable.
                Me.BandedGridView1.Columns("sNombre").OptionsColumn.AllowEdit = True
                ' The place is editable.
                Me.BandedGridView1.Columns("sLugar").OptionsColumn.AllowEdit = True
                ' sUsuario is opened in the grid. The slueUsuarioEvento filled at the top of this
                ' Case is a panel control, not this column.
                Me.BandedGridView1.Columns("sUsuario").OptionsColumn.AllowEdit = True
                ' The calendar flag is editable.
                Me.BandedGridView1.Columns("bMostrar").OptionsColumn.AllowEdit = True
                ' The no-route-sheet flag is editable.
                Me.BandedGridView1.Columns("bNoGenerarHR").OptionsColumn.AllowEdit = True
                ' The required-fields flag is editable.
                Me.BandedGridView1.Columns("bolObligados").OptionsColumn.AllowEdit = True
                ' The calendar name is opened for editing, although the test below may hide it.
                Me.BandedGridView1.Columns("strCalendarioGoogle").OptionsColumn.AllowEdit = True
                ' The default quotation series is plain text, with no lookup attached.
                Me.BandedGridView1.Columns("sSeriePreTipoEvento").OptionsColumn.AllowEdit = True
                ' The invoice format is opened, so its lookup can be used.
                Me.BandedGridView1.Columns("strFormatoFactu").OptionsColumn.AllowEdit = True
                ' The quotation format is opened, so its lookup can be used.
                Me.BandedGridView1.Columns("strFormatoPresu").OptionsColumn.AllowEdit = True

                ' The client code is opened so the client lookup attached above can be used.
                Me.BandedGridView1.Columns("nCdCliente").OptionsColumn.AllowEdit = True
                ' The stage id is opened for its lookup.
                Me.BandedGridView1.Columns("IdEtapa").OptionsColumn.AllowEdit = True

                ' This is the opposite test to the CRM Case. With CalGoogleTipoEvento True, the
                ' calendar column shows here and strCalendarioAsociado is hidden on stages.
                If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False Then
                    ' Hiding the column leaves the stored calendar name in the row, where it can
                    ' no longer be seen or edited here.
                    Me.BandedGridView1.Columns("strCalendarioGoogle").Visible = False
                End If

                ' The stored background number is hidden.
                Me.BandedGridView1.Columns("nColorEvento").Visible = False
                ' The stored text colour number is hidden.
                Me.BandedGridView1.Columns("nColorTextoEvento").Visible = False

                ' This is the third separate colour editor in this method, after Asistencias and
                ' CRM_Tags, besides the one in CRM.
                Dim repositorycolor As New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
                ' The picker is limited to the built-in palettes.
                repositorycolor.ShowCustomColors = False
                ' The background colour column gets the picker.
                Me.BandedGridView1.Columns("ColorEvento").ColumnEdit = repositorycolor
                ' The text colour column shares the same editor instance.
                Me.BandedGridView1.Columns("ColorTextoEvento").ColumnEdit = repositorycolor

                ' The Objeto background column is opened.
                Me.BandedGridView1.Columns("ColorEvento").OptionsColumn.AllowEdit = True
                ' The Objeto text colour column is opened.
                Me.BandedGridView1.Columns("ColorTextoEvento").OptionsColumn.AllowEdit = True

                ' The label is EVENTOS, while the title passed to CrearColumnasGrid is TIPOS DE
                ' EVENTO.
                lblNombreVentana.Text = "EVENTOS "

            ' txtCodPosFE_KeyDown reads this table through Vinculo, matching strCodigo, so edits
            ' made here change the town, province and country it fills in.
            Case "CodPos"
                ' strCodigo is read as text, which matches the Texto lookup type Vinculo is given
                ' in txtCodPosFE_KeyDown.
                lSql = "SELECT numId, strCodigo, strPoblaci, strProvinc, strPais FROM " & sTabla
                ' numId has a width of only 10 and is hidden straight after the grid is built.
                objDiseñoGrid.sDatosGridView = {{"ID", "numId", "10", "Entero"},
                                               {"Código", "strCodigo", "100", "Texto"},
                                               {"Población", "strPoblaci", "300", "Texto"},
                                               {"Provincia", "strProvinc", "300", "Texto"},
                                               {"País", "strPais", "300", "Texto"}
                                      }
                ' The band caption is the readable Códigos Postales.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Códigos Postales", objDiseñoGrid.sDatosGridView, UCase("Listado de Códigos Postales"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The row id is hidden.
                Me.BandedGridView1.Columns("numId").Visible = False
                ' The code itself is editable. A change here alters which code the panel lookup
                ' finds.
                Me.BandedGridView1.Columns("strCodigo").OptionsColumn.AllowEdit = True
                ' The town is editable.
                Me.BandedGridView1.Columns("strPoblaci").OptionsColumn.AllowEdit = True
                ' The province is editable.
                Me.BandedGridView1.Columns("strProvinc").OptionsColumn.AllowEdit = True
                ' The country is editable.
                Me.BandedGridView1.Columns("strPais").OptionsColumn.AllowEdit = True

                ' The label names postal codes.
                lblNombreVentana.Text = "CÓDIGOS POSTALES "

            ' ClasificaCli is a two-column client classification table.
            Case "ClasificaCli"
                ' Only the code and the name are read.
                lSql = "SELECT numCdClasifica, strNombre FROM " & sTabla
                objDiseñoGrid.sDatosGridView = {{"Código", "numCdClasifica", "100", "Entero"},
                                               {"Clasificación", "strNombre", "300", "Texto"}
                                      }
                ' The band caption is Clasificación.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Clasificación", objDiseñoGrid.sDatosGridView, UCase("Listado de Clasificación de Clientes"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The classification name is editable.
                Me.BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True

                ' The label specifies that these are client classifications.
                lblNombreVentana.Text = "CLASIFICACIÓN CLIENTES "

            ' FormasPago holds payment methods and their due-date rules.
            Case "FormasPago"
                ' numPorGC, numMinGC, numMaxGC and strNotas are selected but have no entry in the
                ' column list. The panel fields txtPorGC, txtMinGC, txtMaxGC and txtNotasFP that
                ' Cancelar resets carry the same data.
                lSql = "SELECT numCdFormaPago, strNombre, numVtos, num1erVto, numInterVtos, numPorGC, numMinGC, numMaxGC, bolNoGenVto, strNotas FROM " & sTabla
                ' This list uses the Memo kind for the description and Logico for the no-due-date
                ' flag, where other Cases use Texto and CheckBox.
                objDiseñoGrid.sDatosGridView = {{"Código", "numCdFormaPago", "80", "Entero"},
                                               {"Descripción", "strNombre", "340", "Memo"},
                                               {"No Generar Vencimientos", "bolNoGenVto", "120", "Logico"},
                                               {"Nº Vencimientos", "numVtos", "120", "Entero"},
                                               {"1 º Vencimiento", "num1erVto", "120", "Entero"},
                                               {"Intérvalo", "numInterVtos", "100", "Entero"}
                                              }
                ' The band caption is Formas Pago.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Formas Pago", objDiseñoGrid.sDatosGridView, UCase("Listado de Formas Pago"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The description is editable.
                Me.BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True
                ' The number of due dates is editable.
                Me.BandedGridView1.Columns("numVtos").OptionsColumn.AllowEdit = True
                ' The days to the first due date are editable.
                Me.BandedGridView1.Columns("num1erVto").OptionsColumn.AllowEdit = True
                ' The interval between due dates is editable.
                Me.BandedGridView1.Columns("numInterVtos").OptionsColumn.AllowEdit = True
                ' The no-due-date flag is editable. numCdFormaPago is the only listed column not
                ' opened.
                Me.BandedGridView1.Columns("bolNoGenVto").OptionsColumn.AllowEdit = True

                ' The label names payment methods.
                lblNombreVentana.Text = "FORMAS DE PAGO "

            ' PartEstad is the first Case that sets bCampoCodigoTexto. It has the text code
            ' strCdPartEstad.
            Case "PartEstad"
                ' bCampoCodigoTexto is only ever set to True in this method, for tables whose code
                ' is text. A table without a text code does not clear it.
                bCampoCodigoTexto = True
                ' Only the text code and the description are read.
                lSql = "SELECT strCdPartEstad, strDescripcion FROM " & sTabla
                ' strCdPartEstad is given the Entero kind here, although the query reads it as a
                ' text code.
                objDiseñoGrid.sDatosGridView = {{"Código", "strCdPartEstad", "100", "Entero"},
                                               {"Descripción", "strDescripcion", "400", "Texto"}
                                      }
                ' The band caption and the title keep the spelling Partídas.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Partídas Estadísticas", objDiseñoGrid.sDatosGridView, UCase("Listado de Partídas Estadísticas"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' Only the description is editable.
                Me.BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True

                ' The label names statistical items.
                lblNombreVentana.Text = "PARTIDAS ESTADÍSTICAS "

            ' aceSeriesCli_Click and aceSeriesPro_Click set sTabla to one of these two names
            ' before calling CargarTabla, and that is how this Case is reached.
            Case "SeriesCli", "SeriesPro"
                ' SeriesCli and SeriesPro share one layout. Only the window title below tells them
                ' apart.
                bCampoCodigoTexto = True
                ' bolAlquiler marks a series used for rentals. It matches the chkAlquiler box that
                ' Cancelar clears.
                lSql = "SELECT sIdSerie, strDescripcion, bolAlquiler FROM " & sTabla
                ' The series id sIdSerie is text. bolAlquiler has the Option kind, which no other
                ' Case uses.
                objDiseñoGrid.sDatosGridView = {{"Serie", "sIdSerie", "100", "Texto"},
                                               {"Descripción", "strDescripcion", "300", "Texto"},
                                               {"Serie Alquiler", "bolAlquiler", "120", "Option"}
                                      }

                ' Both tables share the band caption Series Facturacíon.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Series Facturacíon", objDiseñoGrid.sDatosGridView, UCase("Listado de Series Facturacíon"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The description is editable.
                Me.BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                ' The rental flag is editable. The id sIdSerie is not opened.
                Me.BandedGridView1.Columns("bolAlquiler").OptionsColumn.AllowEdit = True

                ' aceSeries is made visible here and is never hidden in this method.
                Me.aceSeries.Visible = True

                ' The title is chosen from the two tables this Case accepts.
                If sTabla = "SeriesCli" Then
                    ' Client series label.
                    lblNombreVentana.Text = "SERIES FACTURACIÓN CLIENTES"
                Else
                    ' Any other value reaching this Case can only be SeriesPro, so the supplier
                    ' label is the else branch.
                    lblNombreVentana.Text = "SERIES FACTURACIÓN PROVEEDORES"
                End If

            ' SubCuentas holds accounting accounts, keyed by a text code.
            Case "SubCuentas"
                bCampoCodigoTexto = True
                ' numCdGrupo, strDescriGrupo and bolControlGastos are selected beyond the two
                ' listed columns. The panel has txtGrupoSubCta, txtDescriGrupoSubCta and
                ' chkControlGastos for them.
                lSql = "SELECT strCodigo, strTitulo, numCdGrupo, strDescriGrupo, bolControlGastos FROM " & sTabla
                ' Only the account code and the title are described for the grid.
                objDiseñoGrid.sDatosGridView = {{"Cuenta", "strCodigo", "100", "Texto"},
                                               {"Título", "strTitulo", "400", "Texto"}
                                      }
                ' The band caption is Cuentas Contables.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Cuentas Contables", objDiseñoGrid.sDatosGridView, UCase("Listado de Cuentas Contables"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The title is editable. The account code is not opened here.
                Me.BandedGridView1.Columns("strTitulo").OptionsColumn.AllowEdit = True

                ' Account groups come from GruposCuentas.
                lSql = "SELECT numCdGrupo, strNombre FROM GruposCuentas ORDER BY numCdGrupo "
                ' The group lookup is attached to numCdGrupo, which comes from the SELECT even
                ' though it is not in the column list above, and it is ordered by group code.
                objDesignerGridBand.LlenarSlueEnGrid(lSql, Me.BandedGridView1, "numCdGrupo", "Código", 80, "strNombre", "GruposCuentas", 150, "numCdGrupo", False, False, False, "", "", 0, False, Nothing)

                ' The label names accounting accounts.
                lblNombreVentana.Text = "CUENTAS CONTABLES "

            ' TiposIva holds tax rates and their purchase and sales accounts.
            Case "TiposIva"
                ' Eight account fields are read, and all of them are editable below.
                lSql = "SELECT  numCodigo, strDescripcion, numTpcIva, numTpcRe, strCtaCompras, strCtaIvaCompras, strCtaReCompras, " &
                    "strCtaVentas, strCtaIvaVentas, strCtaReVentas, strCtaIvaReVentas, strCtaIvaReCompras FROM " & sTabla
                ' The purchase accounts with RE come before the sales accounts in this list, an
                ' order that differs from the SELECT. The grid follows this list.
                objDiseñoGrid.sDatosGridView = {{"Código", "numCodigo", "100", "Entero"},
                                               {"Descripción", "strDescripcion", "400", "Texto"},
                                               {"% IVA", "numTpcIva", "95", "Porcentaje"},
                                               {"% RE", "numTpcRe", "95", "Porcentaje"},
                                               {"Cuenta Compras", "strCtaCompras", "100", "Texto"},
                                               {"Cuenta IVA Compras", "strCtaIvaCompras", "100", "Texto"},
                                               {"Cuenta RE Compras", "strCtaReCompras", "100", "Texto"},
                                               {"Cuenta IVA con RE Compras", "strCtaIvaReCompras", "140", "Texto"},
                                               {"Cuenta Ventas", "strCtaVentas", "100", "Texto"},
                                               {"Cuenta IVA Ventas", "strCtaIvaVentas", "100", "Texto"},
                                               {"Cuenta RE Ventas", "strCtaReVentas", "100", "Texto"},
                                               {"Cuenta IVA con RE Ventas", "strCtaIvaReVentas", "140", "Texto"}
                                      }
                ' The band caption is Tipos de IVA y RE.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Tipos de IVA y RE", objDiseñoGrid.sDatosGridView, UCase("Listado de Tipos de IVA y RE"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The description is editable.
                Me.BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                ' The IVA percentage is editable.
                Me.BandedGridView1.Columns("numTpcIva").OptionsColumn.AllowEdit = True
                ' The RE percentage is editable.
                Me.BandedGridView1.Columns("numTpcRe").OptionsColumn.AllowEdit = True
                ' The purchases account is editable.
                Me.BandedGridView1.Columns("strCtaCompras").OptionsColumn.AllowEdit = True
                ' The purchase IVA account is editable.
                Me.BandedGridView1.Columns("strCtaIvaCompras").OptionsColumn.AllowEdit = True
                ' The purchase RE account is editable.
                Me.BandedGridView1.Columns("strCtaReCompras").OptionsColumn.AllowEdit = True
                ' The purchase IVA-with-RE account is editable.
                Me.BandedGridView1.Columns("strCtaIvaReCompras").OptionsColumn.AllowEdit = True
                ' The sales account is editable.
                Me.BandedGridView1.Columns("strCtaVentas").OptionsColumn.AllowEdit = True
                ' The sales IVA account is editable.
                Me.BandedGridView1.Columns("strCtaIvaVentas").OptionsColumn.AllowEdit = True
                ' The sales RE account is editable.
                Me.BandedGridView1.Columns("strCtaReVentas").OptionsColumn.AllowEdit = True
                ' The sales IVA-with-RE account is editable. Only numCodigo stays closed among the
                ' listed columns.
                Me.BandedGridView1.Columns("strCtaIvaReVentas").OptionsColumn.AllowEdit = True

                ' The label names IVA types.
                lblNombreVentana.Text = "TIPOS DE IVA "

            ' Familias holds article families, with discounts and clause reports.
            Case "Familias"
                bCampoCodigoTexto = True
                ' + joins two strings here just as & does. strRutaImagen and bolImagenSi are
                ' selected but have no entry in the column list.
                lSql = "SELECT strCdFamilia, strDescripcion, numDtoCompras, numDtoVentas, bolNoDtoPP, strRutaImagen, " +
                    "bolImagenSi, strClausula, strClausulaProve FROM " & sTabla
                ' The two clause columns use the Memo kind. The lookups attached below are what
                ' offer their choices.
                objDiseñoGrid.sDatosGridView = {{"Código Familia", "strCdFamilia", "100", "Texto"},
                                               {"Descripción", "strDescripcion", "300", "Texto"},
                                               {"% Dto. Compras", "numDtoCompras", "95", "Porcentaje"},
                                               {"% Dto. Ventas", "numDtoVentas", "95", "Porcentaje"},
                                               {"Anular Descuento Comercial", "bolNoDtoPP", "100", "CheckBox"},
                                               {"Cláusulas (Clientes)", "strClausula", "200", "Memo"},
                                               {"Cláusulas (Proveedores)", "strClausulaProve", "200", "Memo"}
                                      }
                ' The band caption is Familias.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Familias", objDiseñoGrid.sDatosGridView, UCase("Listado de Familias"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The family code is opened here, but the key loop after End Select overrides this
                ' if ColClavePrincipal names this column.
                Me.BandedGridView1.Columns("strCdFamilia").OptionsColumn.AllowEdit = True
                ' The description is editable.
                Me.BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                ' The purchase discount percentage is editable.
                Me.BandedGridView1.Columns("numDtoCompras").OptionsColumn.AllowEdit = True
                ' The sales discount percentage is editable.
                Me.BandedGridView1.Columns("numDtoVentas").OptionsColumn.AllowEdit = True
                ' The discount-override flag is editable.
                Me.BandedGridView1.Columns("bolNoDtoPP").OptionsColumn.AllowEdit = True
                ' The client clause is opened so its lookup can be used.
                Me.BandedGridView1.Columns("strClausula").OptionsColumn.AllowEdit = True
                ' The supplier clause is opened for its lookup.
                Me.BandedGridView1.Columns("strClausulaProve").OptionsColumn.AllowEdit = True

                'LLENAR SLUE DE informes
                lSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Cláusulas'"
                ' Unlike Eventos, these clause lookups display sDescripcion while still keying on
                ' sNombreReport.
                objDesignerGridBand.LlenarSlueEnGrid(lSql, Me.BandedGridView1, "sNombreReport", "Informe", 80, "sDescripcion", "Descripción", 150, "strClausula", True, True, False, "", "", 0, False, Nothing)

                ' Supplier clauses come from a separate report group.
                lSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Cláusulas Proveedores'"
                ' The arguments are the same as for the client clause, targeting strClausulaProve.
                objDesignerGridBand.LlenarSlueEnGrid(lSql, Me.BandedGridView1, "sNombreReport", "Informe", 80, "sDescripcion", "Descripción", 150, "strClausulaProve", True, True, False, "", "", 0, False, Nothing)

                ' The label names article families.
                lblNombreVentana.Text = "FAMILIAS ARTICULOS "

            ' SubFamilias repeats the Familias discounts, without the clause columns.
            Case "SubFamilias"
                bCampoCodigoTexto = True
                ' Five fields are read, and all of them are listed.
                lSql = "SELECT  strCdSubFamilia, strDescripcion, numDtoCompras, numDtoVentas, bolNoDtoPP FROM " & sTabla
                ' The header Descripcion is written without an accent here.
                objDiseñoGrid.sDatosGridView = {{"Código SubFamilia", "strCdSubFamilia", "100", "Texto"},
                                               {"Descripcion", "strDescripcion", "400", "Texto"},
                                               {"% Dto. Compras", "numDtoCompras", "95", "Porcentaje"},
                                               {"% Dto. Ventas", "numDtoVentas", "95", "Porcentaje"},
                                               {"Anular Descuento Comercial", "bolNoDtoPP", "100", "CheckBox"}
                                      }
                ' The band caption is SubFamilias.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "SubFamilias", objDiseñoGrid.sDatosGridView, UCase("Listado de SubFamilias"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The subfamily code is opened, with the same key-loop override as in Familias.
                Me.BandedGridView1.Columns("strCdSubFamilia").OptionsColumn.AllowEdit = True
                ' The description is editable.
                Me.BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                ' The purchase discount percentage is editable.
                Me.BandedGridView1.Columns("numDtoCompras").OptionsColumn.AllowEdit = True
                ' The sales discount percentage is editable.
                Me.BandedGridView1.Columns("numDtoVentas").OptionsColumn.AllowEdit = True
                ' The discount-override flag is editable.
                Me.BandedGridView1.Columns("bolNoDtoPP").OptionsColumn.AllowEdit = True

                ' The label names article subfamilies.
                lblNombreVentana.Text = "SUBFAMILIAS ARTICULOS "

            ' GrupoRef holds reference groups, with four flags that suppress printing the group on
            ' each document type.
            Case "GrupoRef"
                bCampoCodigoTexto = True
                ' One flag each for quotations, orders, delivery notes and invoices.
                lSql = "SELECT strCdGrupoRef, strDescripcion, bNoImprimirGrupoPre, bNoImprimirGrupoPed, bNoImprimirGrupoAlb, bNoImprimirGrupoFac FROM " & sTabla
                objDiseñoGrid.sDatosGridView = {{"Código", "strCdGrupoRef", "100", "Texto"},
                                               {"Descripción", "strDescripcion", "360", "Texto"},
                                               {"No Imprimir Grupo en Presupuestos", "bNoImprimirGrupoPre", "110", "CheckBox"},
                                               {"No Imprimir Grupo en Pedidos", "bNoImprimirGrupoPed", "100", "CheckBox"},
                                               {"No Imprimir Grupo en Albaranes", "bNoImprimirGrupoAlb", "100", "CheckBox"},
                                               {"No Imprimir Grupo en Facturas", "bNoImprimirGrupoFac", "100", "CheckBox"}
                                      }
                ' The band caption is Grupos Referencias.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Grupos Referencias", objDiseñoGrid.sDatosGridView, UCase("Listado de Grupos Referencias"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The description is editable.
                Me.BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                ' The quotation flag is editable.
                Me.BandedGridView1.Columns("bNoImprimirGrupoPre").OptionsColumn.AllowEdit = True
                ' The order flag is editable.
                Me.BandedGridView1.Columns("bNoImprimirGrupoPed").OptionsColumn.AllowEdit = True
                ' The delivery note flag is editable.
                Me.BandedGridView1.Columns("bNoImprimirGrupoAlb").OptionsColumn.AllowEdit = True
                ' The invoice flag is editable. The text code is not opened.
                Me.BandedGridView1.Columns("bNoImprimirGrupoFac").OptionsColumn.AllowEdit = True
                ' The label names reference groups.
                lblNombreVentana.Text = "GRUPOS REFERENCIAS "
                ' This is the second Case that shows the group information label.
                lblInfoGrupos.Visible = True

            ' SubGrupoRef mirrors GrupoRef, with SubGrupo field names.
            Case "SubGrupoRef"
                bCampoCodigoTexto = True
                lSql = "SELECT strCdSubGrupoRef, strDescripcion, bNoImprimirSubGrupoPre, bNoImprimirSubGrupoPed, bNoImprimirSubGrupoAlb, bNoImprimirSubGrupoFac FROM " & sTabla
                objDiseñoGrid.sDatosGridView = {{"Código", "strCdSubGrupoRef", "100", "Texto"},
                                               {"Descripción", "strDescripcion", "360", "Texto"},
                                               {"No Imprimir Grupo en Presupuestos", "bNoImprimirSubGrupoPre", "110", "CheckBox"},
                                               {"No Imprimir Grupo en Pedidos", "bNoImprimirSubGrupoPed", "100", "CheckBox"},
                                               {"No Imprimir Grupo en Albaranes", "bNoImprimirSubGrupoAlb", "100", "CheckBox"},
                                               {"No Imprimir Grupo en Facturas", "bNoImprimirSubGrupoFac", "100", "CheckBox"}
                                      }
                ' The band caption is SubGrupos Referencias.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "SubGrupos Referencias", objDiseñoGrid.sDatosGridView, UCase("Listado de SubGrupos Referencias"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' The description is editable.
                Me.BandedGridView1.Columns("strDescripcion").OptionsColumn.AllowEdit = True
                ' The quotation flag is editable.
                Me.BandedGridView1.Columns("bNoImprimirSubGrupoPre").OptionsColumn.AllowEdit = True
                ' The order flag is editable.
                Me.BandedGridView1.Columns("bNoImprimirSubGrupoPed").OptionsColumn.AllowEdit = True
                ' The delivery note flag is editable.
                Me.BandedGridView1.Columns("bNoImprimirSubGrupoAlb").OptionsColumn.AllowEdit = True
                ' The invoice flag is editable.
                Me.BandedGridView1.Columns("bNoImprimirSubGrupoFac").OptionsColumn.AllowEdit = True
                ' The label names reference subgroups.
                lblNombreVentana.Text = "SUBGRUPOS REFERENCIAS "
                ' This is the third and last Case that shows lblInfoGrupos.
                lblInfoGrupos.Visible = True

            ' AliasRef holds alternative names for an article reference.
            Case "AliasRef"
                ' sFiltro is joined straight after the table name with no space. Here it must be
                ' empty or start with a space, as in " WHERE ...". The same holds for
                ' FP_NoAceptadas, Arti_Prove, ConCliente, ConProve and ConTranspo.
                lSql = "SELECT numId, sAliasRefe, sReferencia FROM " & sTabla & sFiltro
                ' numId has width 10 and is left visible, unlike the ids in most other Cases.
                objDiseñoGrid.sDatosGridView = {{"ID", "numId", "10", "Entero"},
                                               {"Alias", "sAliasRefe", "100", "Texto"},
                                               {"Referencia", "sReferencia", "200", "Texto"}
                                      }
                ' The band caption is Alias.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Alias", objDiseñoGrid.sDatosGridView, UCase("Listado de Alias de la Referencias"), Me.sTabla, lSql, False, False, False, False, False, Nothing)
                ' Only the alias is editable. The reference it points to stays read-only.
                Me.BandedGridView1.Columns("sAliasRefe").OptionsColumn.AllowEdit = True

                ' The label mixes "Alias" in lower case with upper-case text.
                lblNombreVentana.Text = "Alias DE LA REFERENCIA "

            ' FP_NoAceptadas holds payment methods tied to an amount range for one client or
            ' supplier code.
            Case "FP_NoAceptadas"
                ' The header of numCodigo and the band text depend on sTipo, nCodigo and
                ' sDescriNombre, so these must be set before loading this table.
                lSql = "SELECT numId, numCdFormaPago, strNombre, numCodigo, strTipo, numDeImporte, numAImporte FROM " & sTabla & sFiltro
                ' The first header is built from sTipo. For example, sTipo "Cliente" gives "Código
                ' Cliente". The Desde and Hasta columns are the range numDeImporte to numAImporte.
                objDiseñoGrid.sDatosGridView = {{"ID", "numId", "10", "Entero"},
                                               {"Código " & sTipo, "numCodigo", "90", "Entero"},
                                               {"Código F.P.", "numCdFormaPago", "150", "Entero"},
                                               {"Descripción", "strNombre", "150", "Texto"},
                                               {"Tipo", "strTipo", "20", "Texto"},
                                               {"Desde", "numDeImporte", "90", "Importe"},
                                               {"Hasta", "numAImporte", "90", "Importe"}
                                      }

                ' nCodigo is joined as text into the band caption.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, sTipo & ": " & nCodigo & " - " & sDescriNombre, objDiseñoGrid.sDatosGridView, UCase("Listado de Formas de Pago por Importe"), Me.sTabla, lSql, False, False, False, False, False, Nothing)

                ' The description is editable.
                Me.BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True
                ' The client or supplier code is editable.
                Me.BandedGridView1.Columns("numCodigo").OptionsColumn.AllowEdit = True
                ' The type letter column is editable.
                Me.BandedGridView1.Columns("strTipo").OptionsColumn.AllowEdit = True
                ' The lower limit of the amount range is editable.
                Me.BandedGridView1.Columns("numDeImporte").OptionsColumn.AllowEdit = True
                ' The upper limit of the amount range is editable.
                Me.BandedGridView1.Columns("numAImporte").OptionsColumn.AllowEdit = True
                ' The payment method code is editable. Of the listed columns, only numId is left
                ' closed.
                Me.BandedGridView1.Columns("numCdFormaPago").OptionsColumn.AllowEdit = True

                ' The label names payment methods by amount.
                lblNombreVentana.Text = "FORMAS DE PAGO POR IMPORTE  "

            ' Arti_Prove links one article reference to its suppliers.
            Case "Arti_Prove"
                ' fecEntrada, numPreCoste and numDto are selected but have no entry in the column
                ' list. The panel fields dtpFecEntrada, txtPrecioCoste and txtPorDto that Cancelar
                ' resets carry the same data.
                lSql = "SELECT numCodigo, strReferencia, fecEntrada, numCdProve, strNomProve, numPreCoste, numDto, numNetoCoste FROM " & sTabla & sFiltro
                objDiseñoGrid.sDatosGridView = {{"ID", "numCodigo", "30", "Entero"},
                                               {"Referencia", "strReferencia", "120", "Texto"},
                                               {"Código", "numCdProve", "90", "Entero"},
                                               {"Proveedor", "strNomProve", "400", "Texto"},
                                               {"Coste", "numNetoCoste", "100", "Precio"}
                                      }

                ' The band text is built from sCodigo and sDescriNombre, which must be set
                ' beforehand. Only the net cost can be edited in this list.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Referencia: " & sCodigo & " - " & sDescriNombre, objDiseñoGrid.sDatosGridView, UCase("Listado de Proveedores Vinculados"), Me.sTabla, lSql, False, False, False, False, False, Nothing)

                ' numNetoCoste is opened on its own, so a change to it does not recompute
                ' numPreCoste or numDto in this method.
                Me.BandedGridView1.Columns("numNetoCoste").OptionsColumn.AllowEdit = True

                ' The label names linked suppliers.
                lblNombreVentana.Text = "PROVEEDORES VINCULADOS  "

            ' ConCliente lists the contacts of one client, whose code and name appear in the band
            ' text.
            Case "ConCliente"
                ' Without a WHERE clause in sFiltro, contacts of every client are listed.
                lSql = "SELECT numIdContacto, numCdCliente, strNumero, strNombre, strCargo, strTipo FROM " & sTabla & sFiltro
                ' strNumero holds any of phone, fax, mobile, email or web, which is why it is
                ' wide.
                objDiseñoGrid.sDatosGridView = {{"ID", "numIdContacto", "30", "Entero"},
                                               {"Código", "numCdCliente", "90", "Entero"},
                                               {"Tel. / Fax / Móvil / E-mail / WEB", "strNumero", "400", "Texto"},
                                               {"Nombre", "strNombre", "250", "Texto"},
                                               {"Cargo", "strCargo", "150", "Texto"},
                                               {"Tipo", "strTipo", "100", "Texto"}
                                      }

                ' nCodigo and sDescriNombre name the client in the band text. The contact ID and
                ' client code are hidden below, but they stay in the row.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Cliente: " & nCodigo & " - " & sDescriNombre, objDiseñoGrid.sDatosGridView, UCase("Listado de Contactos"), Me.sTabla, lSql, False, False, False, False, False, Nothing)

                ' The number is editable.
                Me.BandedGridView1.Columns("strNumero").OptionsColumn.AllowEdit = True
                ' The contact name is editable.
                Me.BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True
                ' The contact's role is editable.
                Me.BandedGridView1.Columns("strCargo").OptionsColumn.AllowEdit = True
                ' The contact type is editable.
                Me.BandedGridView1.Columns("strTipo").OptionsColumn.AllowEdit = True
                ' The contact id is hidden.
                Me.BandedGridView1.Columns("numIdContacto").Visible = False
                ' The client code is hidden too, because the band text already names the client.
                Me.BandedGridView1.Columns("numCdCliente").Visible = False

                ' The label names client contacts.
                lblNombreVentana.Text = "CONTACTOS DEL CLIENTE  "

            ' ConProve lists a supplier's contacts.
            Case "ConProve"
                ' Without a WHERE clause in sFiltro, contacts of every supplier are listed.
                lSql = "SELECT numIdContacto, numCdProve, strNumero, strNombre, strCargo, strTipo FROM " & sTabla & sFiltro
                objDiseñoGrid.sDatosGridView = {{"ID", "numIdContacto", "30", "Entero"},
                                               {"Código", "numCdProve", "90", "Entero"},
                                               {"Tel. / Fax / Móvil / E-mail / WEB", "strNumero", "400", "Texto"},
                                               {"Nombre", "strNombre", "250", "Texto"},
                                               {"Cargo", "strCargo", "150", "Texto"},
                                               {"Tipo", "strTipo", "100", "Texto"}
                                      }

                ' This is the same layout as ConCliente, keyed by numCdProve.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Proveedor: " & nCodigo & " - " & sDescriNombre, objDiseñoGrid.sDatosGridView, UCase("Listado de Contactos"), Me.sTabla, lSql, False, False, False, False, False, Nothing)

                ' The number is editable.
                Me.BandedGridView1.Columns("strNumero").OptionsColumn.AllowEdit = True
                ' The contact name is editable.
                Me.BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True
                ' The contact's role is editable.
                Me.BandedGridView1.Columns("strCargo").OptionsColumn.AllowEdit = True
                ' The contact type is editable.
                Me.BandedGridView1.Columns("strTipo").OptionsColumn.AllowEdit = True
                ' The contact id is hidden.
                Me.BandedGridView1.Columns("numIdContacto").Visible = False
                ' The supplier code is hidden, because the band text names the supplier.
                Me.BandedGridView1.Columns("numCdProve").Visible = False

                ' The label names supplier contacts.
                lblNombreVentana.Text = "CONTACTOS DEL PROVEEDOR  "

            ' ConTranspo lists a transporter's contacts, but its code field is still called
            ' numCdCliente.
            Case "ConTranspo"
                ' The query has the same fields as ConCliente, read from the transporter table
                ' named by sTabla.
                lSql = "SELECT numIdContacto, numCdCliente, strNumero, strNombre, strCargo, strTipo FROM " & sTabla & sFiltro
                ' The widths are narrower than those of the client and supplier lists.
                objDiseñoGrid.sDatosGridView = {{"ID", "numIdContacto", "90", "Entero"},
                                               {"Código", "numCdCliente", "90", "Entero"},
                                               {"Tel. / Fax / Móvil / E-mail / WEB", "strNumero", "200", "Texto"},
                                               {"Nombre", "strNombre", "100", "Texto"},
                                               {"Cargo", "strCargo", "100", "Texto"},
                                               {"Tipo", "strTipo", "100", "Texto"}
                                      }

                ' Unlike the client and supplier lists, the ID and code columns are left visible
                ' here.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Transportista: " & nCodigo & " - " & sDescriNombre, objDiseñoGrid.sDatosGridView, UCase("Listado de Contactos"), Me.sTabla, lSql, False, False, False, False, False, Nothing)

                ' The number is editable.
                Me.BandedGridView1.Columns("strNumero").OptionsColumn.AllowEdit = True
                ' The contact name is editable.
                Me.BandedGridView1.Columns("strNombre").OptionsColumn.AllowEdit = True
                ' The contact's role is editable.
                Me.BandedGridView1.Columns("strCargo").OptionsColumn.AllowEdit = True
                ' The contact type is editable.
                Me.BandedGridView1.Columns("strTipo").OptionsColumn.AllowEdit = True

                ' The label names transporter contacts.
                lblNombreVentana.Text = "CONTACTOS DEL TRANSPORTISTA  "

            ' Almacenes lists the warehouses. Each warehouse code is the number that
            ' CrearTablaAlmacen and EliminaTablaAlmacen append to Almacen to name its stock table.
            Case "Almacenes"
                ' strPaisAlma and strFaxAlma are selected but have no entry in the column list.
                lSql = "SELECT numCdAlmacen, strNomAlmacen, strDomiciAlma, strCodPosAlma, strPoblaciAlma, strProviAlma, strPaisAlma, strTelefonoAlma, strFaxAlma, strEncargadoAlma, strEmailAlma FROM Almacenes "
                ' Nine columns are described, starting with the warehouse code.
                objDiseñoGrid.sDatosGridView = {{"Código", "numCdAlmacen", "95", "Entero"},
                                               {"Nombre", "strNomAlmacen", "300", "Texto"},
                                               {"Domicilio", "strDomiciAlma", "95", "Texto"},
                                               {"C. Postal", "strCodPosAlma", "95", "Texto"},
                                               {"Población", "strPoblaciAlma", "95", "Texto"},
                                               {"Provincia", "strProviAlma", "95", "Texto"},
                                               {"Tel.", "strTelefonoAlma", "95", "Texto"},
                                               {"E-mail", "strEmailAlma", "200", "Texto"},
                                               {"Encargado", "strEncargadoAlma", "300", "Texto"}
                                              }

                ' The table name is written out, and it equals sTabla in this Case.
                Me.GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView1, "Almacenes", objDiseñoGrid.sDatosGridView, UCase("Listado de Almacenes"), "Almacenes", lSql, False, False, False, False, False, Nothing)

                ' The name is editable. numCdAlmacen is not opened, so the code that names a stock
                ' table cannot be retyped here.
                Me.BandedGridView1.Columns("strNomAlmacen").OptionsColumn.AllowEdit = True
                ' The address is editable.
                Me.BandedGridView1.Columns("strDomiciAlma").OptionsColumn.AllowEdit = True
                ' The postal code is editable.
                Me.BandedGridView1.Columns("strCodPosAlma").OptionsColumn.AllowEdit = True
                ' The town is editable.
                Me.BandedGridView1.Columns("strPoblaciAlma").OptionsColumn.AllowEdit = True
                ' The province is editable.
                Me.BandedGridView1.Columns("strProviAlma").OptionsColumn.AllowEdit = True
                ' The phone number is editable.
                Me.BandedGridView1.Columns("strTelefonoAlma").OptionsColumn.AllowEdit = True
                ' The email address is editable.
                Me.BandedGridView1.Columns("strEmailAlma").OptionsColumn.AllowEdit = True
                ' The warehouse manager is editable.
                Me.BandedGridView1.Columns("strEncargadoAlma").OptionsColumn.AllowEdit = True

                ' The label names warehouses.
                lblNombreVentana.Text = "ALMACENES  "
        End Select

        ' The window title follows the caption of the first band as it stands after the grid is
        ' built, so it changes with the table loaded.
        Me.Text = Me.BandedGridView1.Bands.Item(0).Caption

        ' ColClavePrincipal gives the key column of sTabla. When it returns Nothing the loop below
        ' is skipped, so no column is locked and sCampoColumnaDos keeps whatever value it held
        ' before this call.
        Dim Columna As DataColumn = objFunciones.ColClavePrincipal(sTabla)
        ' ipos is a local variable that starts at 0 on each call, so the first non-key column is
        ' worked out again for every table loaded.
        Dim ipos As Integer

        ' Only the Cases that ColClavePrincipal recognises get a locked key and a fresh
        ' sCampoColumnaDos.
        If Not IsNothing(Columna) Then
            ' This runs after the Select, so it overrides whatever a Case did to the key column.
            ' For example, Familias opens strCdFamilia for editing, but if that is the column
            ' returned above it ends up read-only here. Hidden columns are visited as well, and
            ' they count towards ipos.
            For Each column As BandedGridColumn In Me.BandedGridView1.Columns
                ' Columns are matched on FieldName, the second string of each sDatosGridView row,
                ' against the key's ColumnName.
                If column.FieldName <> Columna.ColumnName Then
                    ' Every non-key column adds one, so ipos ends up as the count of non-key
                    ' columns.
                    ipos = ipos + 1
                    ' Non-key columns keep the AllowEdit value their Case gave them, because this
                    ' line assigns the current value back.
                    column.OptionsColumn.AllowEdit = column.OptionsColumn.AllowEdit
                    ' Only the first non-key column in Columns order is recorded, because ipos
                    ' starts at 0 and equals 1 just once. For GruposUsuarios with key numIdGrupo,
                    ' the result is "strDescripcion". For Revisiones with key numId, it is
                    ' "strRevision", because that list starts with it. Reordering a column list
                    ' can therefore change this value.
                    If ipos = 1 Then sCampoColumnaDos = column.FieldName
                Else
                    ' The key column is locked whether hidden or visible, so the value that
                    ' identifies each row cannot be typed over in the grid.
                    column.OptionsColumn.AllowEdit = False
                End If
            Next
        End If

        ' This runs last, after visibility, editors and lookups are set. It fits widths to the
        ' final content and may replace the widths given in the column lists.
        Me.BandedGridView1.BestFitColumns()

    End Sub

End Class
