' Lists each brand with its supplier in a searchable grid: on load the search box is linked to the
' grid, the form is set up and one query fills the grid, and on close the form's resources are
' released.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Public Class frmMarcasProve
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    Private Sub frmMarcasProve_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        clsControlscBuscar.VincularControlBuscar(grdMarcas, grdMarcasView, Me.Name, scBuscar, False)
        objFunciones.InicializaForm(Me, "")

        Marcas()
    End Sub

    Sub Marcas()
        Dim sSQL As String
        Dim oDatos As Funciones.DiseñoGrid

        ' The INNER JOIN leaves out any brand whose numCdProveedor matches no supplier, and rows
        ' come sorted by brand name.
        sSQL = "SELECT Marcas.numID, Marcas.strMarca, Marcas.strSector, Proveedores.numCdProveedor, Proveedores.strNombre FROM Marcas INNER JOIN 
        Proveedores ON Marcas.numCdProveedor = Proveedores.numCdProveedor ORDER BY strMarca"

        With oDatos

            ' Each row gives caption, field name, width and type, and the field names are the
            ' column names of the SELECT above.
            .sDatosGridView = {{"numID", "numID", "100", "Entero"},
                              {"Código", "numCdProveedor", "100", "Entero"},
                              {"Proveedor", "strNombre", "300", "Memo"},
                              {"Marca", "strMarca", "150", "Memo"},
                              {"Sector", "strSector", "150", "Memo"}
                        }
        End With

        grdMarcas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdMarcas, grdMarcasView, "Marcas", oDatos.sDatosGridView, "Listado de Marcas", "Marcas", sSQL, False, False, False, False, False, Nothing)
        ' numID stays in each row but is hidden, which can only happen once the grid's columns
        ' have been created.
        grdMarcasView.Columns("numID").Visible = False

    End Sub

    Private Sub frmMarcasProve_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
