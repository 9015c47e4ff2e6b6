' Lists the vehicles stored in ControlVehiculos in a grid and lets the user pick one by
' double-clicking. The pick is a text label left in sNombre for whoever opened the form to read
' once it closes. Load sets up the form and grid styling and then fills the grid, and Closed
' releases the form's resources.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views
Imports DevExpress.Utils

Public Class frmAñadirVehiculos


   Public sNombre As String
   Public nId As Long
   ''' <summary>
   ''' Starts False, so the first grid build receives False, and is set to True afterwards.
   ''' </summary>
   Dim bGridSoloconsulta As Boolean

   Private Sub frmAñadirVehiculos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
      objFunciones.InicializaForm(Me)
      ' Styling has to be attached to the view before the columns and data are created.
      clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdBuscarView, False)
      CargarVehiculos()
   End Sub
   Private Sub CargarVehiculos()
      Dim sQuery As String
      Dim DiseñoGrid As Funciones.DiseñoGrid

      sQuery = "SELECT * FROM ControlVehiculos ORDER BY strMarca "

      ' Each row gives a header, a ControlVehiculos field, a width and a column kind. The
      ' strTipoCV, strMarca and strModelo fields are read back on double-click.
      DiseñoGrid.sDatosGridView = {{"Foto", "imgFoto", "100", "Imagen"},
                                   {"Nombre", "strNombre", "150", "Texto"},
                                   {"Matricula", "strMatricula", "100", "Texto"},
                                   {"Marca", "strMarca", "120", "Texto"},
                                   {"Modelo", "strModelo", "150", "Texto"},
                                   {"Tipo", "strTipoCV", "100", "Texto"}}


      Me.grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.grdBuscar,
                                                                      Me.grdBuscarView,
                                                                      "ControlVehiculos",
                                                                      DiseñoGrid.sDatosGridView,
                                                                      "LISTADO DE VEHICULOS",
                                                                      "ControlVehiculos",
                                                                      sQuery,
                                                                      False,
                                                                      bGridSoloconsulta)

      ' Any later call to CargarVehiculos would pass True instead of False.
      bGridSoloconsulta = True
      Me.grdBuscarView.OptionsView.ShowViewCaption = True
   End Sub


   Private Sub grdBuscarView_DoubleClick(sender As Object, e As EventArgs) Handles grdBuscarView.DoubleClick
      ' Builds the label as type, brand and model joined by single spaces, all taken from the
      ' focused row.
      sNombre = Me.grdBuscarView.GetFocusedRowCellValue("strTipoCV") & " " &
                Me.grdBuscarView.GetFocusedRowCellValue("strMarca") & " " &
                Me.grdBuscarView.GetFocusedRowCellValue("strModelo")
      ' Closing straight after setting sNombre also runs the Closed handler's cleanup.
      Me.Close()
   End Sub


   Private Sub frmAñadirVehiculos_Activated(sender As Object, e As EventArgs) Handles Me.Activated
      Me.scBuscar.Focus()
   End Sub

   Private Sub frmAñadirVehiculos_Closed(sender As Object, e As EventArgs) Handles Me.Closed
      objFunciones.DisposeAll(Me)
      MyBase.Dispose()
   End Sub

End Class
