''' <summary>
''' Opens the application's record and document windows as MDI children of frmPrincipal and loads
''' the customer, supplier, operator, article, event or sales/purchase document the caller asks for.
''' Most routines first ask GetOpenFormTitles whether a window with the target form's title is
''' already open. If it is, they read the ModoBarra of that window's maintenance bar and stop with
''' an objMsgBoxVoz message unless it reads "CONSULTAS" (or is blank, for the document windows), so
''' a record being added or edited is not overwritten. Otherwise the key or document number is
''' written into the form, the form is shown, and then CargarDocumento or CargaEvento loads it,
''' usually between AbrirFrmEspereConBloqueo and CerrarFrmEspereConBloqueo.
''' </summary>
Module modAbrirForms

#Region "Funciones"

    ''' <summary>
    ''' Compares the given text against the title of every open form, ignoring case through UCase,
    ''' and returns True at the first match; "clientes" matches a form titled "Clientes". It matches
    ''' on title only, so any open form with the same caption counts. If the enumeration throws, the
    ''' message is added to a local collection and False is returned.
    ''' </summary>
    Function GetOpenFormTitles(sTextoForm As String) As Boolean

        Dim properties = New Collection()

        Try
            For Each f As Form In System.Windows.Forms.Application.OpenForms
                If UCase(sTextoForm) = UCase(f.Text) Then
                    Return True
                End If
            Next
        Catch ex As Exception
            properties.Add("Error: " & ex.Message)
            Return False
        End Try

        Return False

    End Function

    Sub AbrirCRM(nIdEvento As Long)

        ' The open check is done once and reused, so the wait form opened below is closed at the
        ' end only when it was opened here.
        Dim bEstaAbierto = GetOpenFormTitles(frmCRM.Text)

        If bEstaAbierto = False Then
            ' DoEvents lets the wait form paint before the event form is docked, shown and loaded.
            Call AbrirFrmEspereConBloqueo()
            Application.DoEvents()
        End If

        ' Antes de asignar un MDI Parent, el Formulario NO PUEDE ESTAR VISIBLE,
        '  asi que ponerlo a True tras esto
        frmCRM.MdiParent = frmPrincipal

        ' With the event window already open, a budget or order still being edited blocks the
        ' reload. The early exits are only reachable in this branch, where no wait form was
        ' opened, so nothing is left to close.
        If bEstaAbierto = True Then
            Dim sBarraPresupuesto As String = frmCRM.CtlPresuEventos1.CtlBarraMtoGestion1.ModoBarra
            If sBarraPresupuesto <> "CONSULTAS" Then
                objMsgBoxVoz.Show("No se puede Cargar el Evento, Hay un Presupuesto en MODO " & sBarraPresupuesto & " del Evento " & frmCRM.txtNombreEvento.Text, False, False, False, "", "")
                ' Page 1 of the document frame is selected so the user sees the budget that blocks
                ' the load before focus moves to the window.
                frmCRM.NavigationFrameDoc.SelectedPageIndex = 1
                frmCRM.Focus()
                Exit Sub
            Else
                frmCRM.NavigationFrameDoc.SelectedPageIndex = 0
            End If

            Dim sBarraPedidoCli As String = frmCRM.CtlPedidosEvento1.CtlBarraMtoGestion1.ModoBarra
            If sBarraPedidoCli <> "CONSULTAS" Then
                objMsgBoxVoz.Show("No se puede Cargar el Evento, Hay un Pedido en MODO " & sBarraPedidoCli & " del Evento " & frmCRM.txtNombreEvento.Text, False, False, False, "", "")
                ' Page 2 is selected to show the blocking order. Unlike the budget case, focus is
                ' not moved here.
                frmCRM.NavigationFrameDoc.SelectedPageIndex = 2
                Exit Sub
            Else
                frmCRM.NavigationFrameDoc.SelectedPageIndex = 0
            End If
        End If

        ' The event id must be set before CargaEvento, which loads the event shown in the window.
        frmCRM.nIdEvento = nIdEvento
        frmCRM.Show()
        frmCRM.CargaEvento()

        If bEstaAbierto = False Then
            Call CerrarFrmEspereConBloqueo()
            Application.DoEvents()
        End If

        frmCRM.Focus()

    End Sub

    ''' <summary>
    ''' A code of zero means no customer, and nothing is opened.
    ''' </summary>
    Sub AbrirFichaCliente(nCdCodigo As Long)

        If nCdCodigo = 0 Then Exit Sub

        Dim bEstaAbierto = GetOpenFormTitles(frmClientes.Text)

        If bEstaAbierto = True Then
            ' An open customer window that is being added to or edited keeps its record and only
            ' gets focus; in consult mode the new code replaces the shown customer.
            If frmClientes.CtlBarraMto.ModoBarra <> "CONSULTAS" Then
                objMsgBoxVoz.Show("No se puede consultar el cliente. Hay uno en modo Altas o Edición.", False, False, False, "", "")
                frmClientes.Focus()
            Else
                frmClientes.txtCodigo.EditValue = nCdCodigo
                ' bNoCargarFicheros is set before each CargarDocumento call in this routine, both
                ' for an already open window and for a newly opened one.
                frmClientes.bNoCargarFicheros = True
                frmClientes.CargarDocumento()
            End If
        Else
            ' A closed customer window gets its code and flag first, then is docked, shown and
            ' loaded while the wait form is up.
            Call AbrirFrmEspereConBloqueo()
            frmClientes.Focus()
            frmClientes.txtCodigo.EditValue = nCdCodigo
            frmClientes.bNoCargarFicheros = True
            frmClientes.MdiParent = frmPrincipal
            frmClientes.Show()
            frmClientes.CargarDocumento()
            Call CerrarFrmEspereConBloqueo()
        End If

    End Sub


    ''' <summary>
    ''' Same flow as AbrirFichaCliente for the supplier window: zero is ignored, an edit-mode window
    ''' only gets focus, and otherwise the code is loaded.
    ''' </summary>
    Sub AbrirFichaProveedor(nCdCodigo As Long)

        If nCdCodigo = 0 Then Exit Sub

        Dim bEstaAbierto = GetOpenFormTitles(frmProveedores.Text)

        If bEstaAbierto = True Then
            If frmProveedores.CtlBarraMto.ModoBarra <> "CONSULTAS" Then
                objMsgBoxVoz.Show("No se puede consultar el proveedor. Hay uno en modo Altas o Edición.", False, False, False, "", "")
                frmProveedores.Focus()
            Else
                frmProveedores.txtCodigo.EditValue = nCdCodigo
                frmProveedores.bNoCargarFicheros = True
                frmProveedores.CargarDocumento()
            End If
        Else
            Call AbrirFrmEspereConBloqueo()
            frmProveedores.txtCodigo.EditValue = nCdCodigo
            frmProveedores.bNoCargarFicheros = True
            frmProveedores.MdiParent = frmPrincipal
            frmProveedores.Show()
            frmProveedores.CargarDocumento()
            Call CerrarFrmEspereConBloqueo()
        End If

    End Sub

    ''' <summary>
    ''' VB compares Nothing equal to "", so the first test already returns early for both a missing
    ''' and an empty number.
    ''' </summary>
    Sub AbrirPresupuestoVenta(sNumeroDoc As String)

        If sNumeroDoc = "" OrElse sNumeroDoc Is Nothing Then Exit Sub

        Dim bEstaAbierto = GetOpenFormTitles(frmPresupuestosClientes.Text)

        If bEstaAbierto = True Then
            Dim sBarra As String = frmPresupuestosClientes.CtlPresuEventos1.CtlBarraMtoGestion1.ModoBarra
            ' A blank bar mode counts as consult mode here, unlike the customer and supplier
            ' routines, which need exactly "CONSULTAS".
            If (sBarra = "" OrElse sBarra = "CONSULTAS") AndAlso sNumeroDoc <> "" Then
                ' The number is written into the embedded budget control, which owns
                ' CargarDocumento and the NavigationMAIN frame; page 1 is selected after loading.
                frmPresupuestosClientes.CtlPresuEventos1.txtNumeroDoc = sNumeroDoc
                frmPresupuestosClientes.CtlPresuEventos1.CargarDocumento()
                frmPresupuestosClientes.CtlPresuEventos1.NavigationMAIN.SelectedPageIndex = 1
                frmPresupuestosClientes.Focus()
            Else
                ' This branch never opened a wait form itself; it closes any wait form before the
                ' message appears.
                Call CerrarFrmEspereConBloqueo()
                objMsgBoxVoz.Show("No se puede Consultar un Presupuesto de Clientes", False, False, False, "Hay uno en MODO " & frmPresupuestosClientes.CtlPresuEventos1.CtlBarraMtoGestion1.ModoBarra, "")
                frmPresupuestosClientes.Focus()
            End If
        Else
            ' For a closed window the number is stored in the control before the wait form,
            ' docking, showing and loading.
            frmPresupuestosClientes.CtlPresuEventos1.txtNumeroDoc = sNumeroDoc
            Call AbrirFrmEspereConBloqueo()
            frmPresupuestosClientes.MdiParent = frmPrincipal
            frmPresupuestosClientes.Show()
            frmPresupuestosClientes.CtlPresuEventos1.CargarDocumento()
            frmPresupuestosClientes.CtlPresuEventos1.NavigationMAIN.SelectedPageIndex = 1
            Call CerrarFrmEspereConBloqueo()
        End If

    End Sub

    ''' <summary>
    ''' Sales order version of AbrirPresupuestoVenta, working through the embedded CtlPedidosEvento1
    ''' control.
    ''' </summary>
    Sub AbrirPedidoVenta(sNumeroDoc As String)

        If sNumeroDoc = "" OrElse sNumeroDoc Is Nothing Then Exit Sub

        Dim bEstaAbierto = GetOpenFormTitles(frmPedidosClientes.Text)

        If bEstaAbierto = True Then
            Dim sBarra As String = frmPedidosClientes.CtlPedidosEvento1.CtlBarraMtoGestion1.ModoBarra
            If (sBarra = "" OrElse sBarra = "CONSULTAS") AndAlso sNumeroDoc <> "" Then
                frmPedidosClientes.CtlPedidosEvento1.txtNumeroDoc = sNumeroDoc
                frmPedidosClientes.CtlPedidosEvento1.CargarDocumento()
                frmPedidosClientes.CtlPedidosEvento1.NavigationMAIN.SelectedPageIndex = 1
                frmPedidosClientes.Focus()
            Else
                Call CerrarFrmEspereConBloqueo()
                objMsgBoxVoz.Show("No se puede Consultar un Pedido de Clientes", False, False, False, "Hay uno en MODO " & frmPedidosClientes.CtlPedidosEvento1.CtlBarraMtoGestion1.ModoBarra, "")
                frmPedidosClientes.Focus()
            End If
        Else
            frmPedidosClientes.CtlPedidosEvento1.txtNumeroDoc = sNumeroDoc
            Call AbrirFrmEspereConBloqueo()
            frmPedidosClientes.MdiParent = frmPrincipal
            frmPedidosClientes.Show()
            frmPedidosClientes.CtlPedidosEvento1.CargarDocumento()
            frmPedidosClientes.CtlPedidosEvento1.NavigationMAIN.SelectedPageIndex = 1
            Call CerrarFrmEspereConBloqueo()
        End If

    End Sub

    ''' <summary>
    ''' Delivery note version; here the form itself holds txtNumeroDoc, the bar, CargarDocumento and
    ''' NavigationMAIN, with no embedded control.
    ''' </summary>
    Sub AbrirAlbaranVenta(sNumeroDoc As String)

        If sNumeroDoc = "" OrElse sNumeroDoc Is Nothing Then Exit Sub

        Dim bEstaAbierto = GetOpenFormTitles(frmAlbaranesClientes.Text)

        If bEstaAbierto = True Then
            Dim sBarra As String = frmAlbaranesClientes.CtlBarraMtoGestion1.ModoBarra
            If (sBarra = "" OrElse sBarra = "CONSULTAS") AndAlso sNumeroDoc <> "" Then
                frmAlbaranesClientes.txtNumeroDoc = sNumeroDoc
                frmAlbaranesClientes.CargarDocumento()
                frmAlbaranesClientes.NavigationMAIN.SelectedPageIndex = 1
                frmAlbaranesClientes.Focus()
            Else
                Call CerrarFrmEspereConBloqueo()
                objMsgBoxVoz.Show("No se puede Consultar un Albarán de Clientes", False, False, False, "Hay uno en MODO " & frmAlbaranesClientes.CtlBarraMtoGestion1.ModoBarra, "")
                frmAlbaranesClientes.Focus()
            End If
        Else
            frmAlbaranesClientes.txtNumeroDoc = sNumeroDoc
            Call AbrirFrmEspereConBloqueo()
            frmAlbaranesClientes.MdiParent = frmPrincipal
            frmAlbaranesClientes.Show()
            frmAlbaranesClientes.CargarDocumento()
            frmAlbaranesClientes.NavigationMAIN.SelectedPageIndex = 1
            Call CerrarFrmEspereConBloqueo()
        End If

    End Sub

    ''' <summary>
    ''' Sales invoice version, working through the embedded CtlFacturasEvento1 control with the same
    ''' blank-or-"CONSULTAS" rule.
    ''' </summary>
    Sub AbrirFacturaVenta(sNumeroDoc As String)

        If sNumeroDoc = "" OrElse sNumeroDoc Is Nothing Then Exit Sub

        Dim bEstaAbierto = GetOpenFormTitles(frmFacturasClientes.Text)

        If bEstaAbierto = True Then
            Dim sBarra As String = frmFacturasClientes.CtlFacturasEvento1.CtlBarraMtoGestion1.ModoBarra
            If (sBarra = "" OrElse sBarra = "CONSULTAS") AndAlso sNumeroDoc <> "" Then
                frmFacturasClientes.CtlFacturasEvento1.txtNumeroDoc = sNumeroDoc
                frmFacturasClientes.CtlFacturasEvento1.CargarDocumento()
                frmFacturasClientes.CtlFacturasEvento1.NavigationMAIN.SelectedPageIndex = 1
                frmFacturasClientes.Focus()
            Else
                Call CerrarFrmEspereConBloqueo()
                objMsgBoxVoz.Show("No se puede Consultar una Factura de Clientes", False, False, False, "Hay uno en MODO " & frmFacturasClientes.CtlFacturasEvento1.CtlBarraMtoGestion1.ModoBarra, "")
                frmFacturasClientes.Focus()
            End If
        Else
            frmFacturasClientes.CtlFacturasEvento1.txtNumeroDoc = sNumeroDoc
            Call AbrirFrmEspereConBloqueo()
            frmFacturasClientes.MdiParent = frmPrincipal
            frmFacturasClientes.Show()
            frmFacturasClientes.CtlFacturasEvento1.CargarDocumento()
            frmFacturasClientes.CtlFacturasEvento1.NavigationMAIN.SelectedPageIndex = 1
            Call CerrarFrmEspereConBloqueo()
        End If

    End Sub

    ''' <summary>
    ''' Purchase budget version; like the purchase routines below, it uses the form's own bar,
    ''' number field and loader.
    ''' </summary>
    Sub AbrirPresupuestoCompra(sNumeroDoc As String)

        If sNumeroDoc = "" OrElse sNumeroDoc Is Nothing Then Exit Sub

        Dim bEstaAbierto = GetOpenFormTitles(frmPresupuestosProve.Text)

        If bEstaAbierto = True Then
            Dim sBarra As String = frmPresupuestosProve.CtlBarraMtoGestion1.ModoBarra
            If (sBarra = "" OrElse sBarra = "CONSULTAS") AndAlso sNumeroDoc <> "" Then
                frmPresupuestosProve.txtNumeroDoc = sNumeroDoc
                frmPresupuestosProve.CargarDocumento()
                frmPresupuestosProve.NavigationMAIN.SelectedPageIndex = 1
                frmPresupuestosProve.Focus()
            Else
                Call CerrarFrmEspereConBloqueo()
                objMsgBoxVoz.Show("No se puede Consultar un Presupuesto de Proveedores", False, False, False, "Hay uno en MODO " & frmPresupuestosProve.CtlBarraMtoGestion1.ModoBarra, "")
                frmPresupuestosProve.Focus()
            End If
        Else
            frmPresupuestosProve.txtNumeroDoc = sNumeroDoc
            Call AbrirFrmEspereConBloqueo()
            frmPresupuestosProve.MdiParent = frmPrincipal
            frmPresupuestosProve.Show()
            frmPresupuestosProve.CargarDocumento()
            frmPresupuestosProve.NavigationMAIN.SelectedPageIndex = 1
            Call CerrarFrmEspereConBloqueo()
        End If

    End Sub

    ''' <summary>
    ''' Purchase order version of the same pattern, ending on page 1 of NavigationMAIN.
    ''' </summary>
    Sub AbrirPedidoCompra(sNumeroDoc As String)

        If sNumeroDoc = "" OrElse sNumeroDoc Is Nothing Then Exit Sub

        Dim bEstaAbierto = GetOpenFormTitles(frmPedidosProve.Text)

        If bEstaAbierto = True Then
            Dim sBarra As String = frmPedidosProve.CtlBarraMtoGestion1.ModoBarra
            If (sBarra = "" OrElse sBarra = "CONSULTAS") AndAlso sNumeroDoc <> "" Then
                frmPedidosProve.txtNumeroDoc = sNumeroDoc
                frmPedidosProve.CargarDocumento()
                frmPedidosProve.NavigationMAIN.SelectedPageIndex = 1
                frmPedidosProve.Focus()
            Else
                Call CerrarFrmEspereConBloqueo()
                objMsgBoxVoz.Show("No se puede Consultar un Pedido de Proveedores", False, False, False, "Hay uno en MODO " & frmPedidosProve.CtlBarraMtoGestion1.ModoBarra, "")
                frmPedidosProve.Focus()
            End If
        Else
            frmPedidosProve.txtNumeroDoc = sNumeroDoc
            Call AbrirFrmEspereConBloqueo()
            frmPedidosProve.MdiParent = frmPrincipal
            frmPedidosProve.Show()
            frmPedidosProve.CargarDocumento()
            frmPedidosProve.NavigationMAIN.SelectedPageIndex = 1
            Call CerrarFrmEspereConBloqueo()
        End If

    End Sub

    ''' <summary>
    ''' Purchase delivery note version of the same pattern.
    ''' </summary>
    Sub AbrirAlbaranCompra(sNumeroDoc As String)

        If sNumeroDoc = "" OrElse sNumeroDoc Is Nothing Then Exit Sub

        Dim bEstaAbierto = GetOpenFormTitles(frmAlbaranesProve.Text)

        If bEstaAbierto = True Then
            Dim sBarra As String = frmAlbaranesProve.CtlBarraMtoGestion1.ModoBarra
            If (sBarra = "" OrElse sBarra = "CONSULTAS") AndAlso sNumeroDoc <> "" Then
                frmAlbaranesProve.txtNumeroDoc = sNumeroDoc
                frmAlbaranesProve.CargarDocumento()
                frmAlbaranesProve.NavigationMAIN.SelectedPageIndex = 1
                frmAlbaranesProve.Focus()
            Else
                Call CerrarFrmEspereConBloqueo()
                objMsgBoxVoz.Show("No se puede Consultar un Albarán de Proveedores", False, False, False, "Hay uno en MODO " & frmAlbaranesProve.CtlBarraMtoGestion1.ModoBarra, "")
                frmAlbaranesProve.Focus()
            End If
        Else
            frmAlbaranesProve.txtNumeroDoc = sNumeroDoc
            Call AbrirFrmEspereConBloqueo()
            frmAlbaranesProve.MdiParent = frmPrincipal
            frmAlbaranesProve.Show()
            frmAlbaranesProve.CargarDocumento()
            frmAlbaranesProve.NavigationMAIN.SelectedPageIndex = 1
            Call CerrarFrmEspereConBloqueo()
        End If

    End Sub

    ''' <summary>
    ''' Purchase invoice version of the same pattern.
    ''' </summary>
    Sub AbrirFacturaCompra(sNumeroDoc As String)

        If sNumeroDoc = "" OrElse sNumeroDoc Is Nothing Then Exit Sub

        Dim bEstaAbierto = GetOpenFormTitles(frmFacturasProve.Text)

        If bEstaAbierto = True Then
            Dim sBarra As String = frmFacturasProve.CtlBarraMtoGestion1.ModoBarra
            If (sBarra = "" OrElse sBarra = "CONSULTAS") AndAlso sNumeroDoc <> "" Then
                frmFacturasProve.txtNumeroDoc = sNumeroDoc
                frmFacturasProve.CargarDocumento()
                frmFacturasProve.NavigationMAIN.SelectedPageIndex = 1
                frmFacturasProve.Focus()
            Else
                Call CerrarFrmEspereConBloqueo()
                objMsgBoxVoz.Show("No se puede Consultar una Factura de Proveedores", False, False, False, "Hay uno en MODO " & frmFacturasProve.CtlBarraMtoGestion1.ModoBarra, "")
                frmFacturasProve.Focus()
            End If
        Else
            frmFacturasProve.txtNumeroDoc = sNumeroDoc
            Call AbrirFrmEspereConBloqueo()
            frmFacturasProve.MdiParent = frmPrincipal
            frmFacturasProve.Show()
            frmFacturasProve.CargarDocumento()
            frmFacturasProve.NavigationMAIN.SelectedPageIndex = 1
            Call CerrarFrmEspereConBloqueo()
        End If

    End Sub

    ''' <summary>
    ''' An empty reference, or Nothing, which VB treats as equal to "", opens nothing. Articles use
    ''' their own CtlBarraMtoArticulos1 bar.
    ''' </summary>
    Sub AbrirArticulos(sRef As String)

        If sRef = "" Then Exit Sub

        Dim bEstaAbierto = GetOpenFormTitles(frmArticulos.Text)

        If bEstaAbierto = True Then
            If frmArticulos.CtlBarraMtoArticulos1.ModoBarra <> "CONSULTAS" Then
                objMsgBoxVoz.Show("No se puede consultar el artículo. Hay uno en modo Altas o Edición.", False, False, False, "", "")
                frmArticulos.Focus()
            Else
                ' Page 1 is selected before the reference is written and the article loaded, both
                ' when reusing the window and when opening it.
                frmArticulos.NavigationFrame1.SelectedPageIndex = 1
                frmArticulos.txtReferencia.Text = sRef
                frmArticulos.CargarDocumento()
            End If
        Else
            Call AbrirFrmEspereConBloqueo()
            frmArticulos.NavigationFrame1.SelectedPageIndex = 1
            frmArticulos.txtReferencia.Text = sRef
            frmArticulos.MdiParent = frmPrincipal
            frmArticulos.Show()
            ' For a new window the search control is initialised after Show and before the first
            ' CargarDocumento; focus is set again once the wait form has closed.
            frmArticulos.CtlBuscarArticulos1.InicializaCtl(True)
            frmArticulos.CargarDocumento()
            Call CerrarFrmEspereConBloqueo()
            frmArticulos.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Makes a new frmEvolucionRef on each call with no open check, so several windows can be open
    ''' at once. The form is shown before its fields are filled, and Evolucion then CargarTodo run
    ''' with the warehouse code and reference passed in.
    ''' </summary>
    Sub AbrirEvolucionRef(sRef As String, nCdAlma As Integer, sDescri As String)

        Dim VfrmEvoluRef As New frmEvolucionRef

        VfrmEvoluRef.MdiParent = frmPrincipal
        VfrmEvoluRef.Show()
        VfrmEvoluRef.txtReferencia.Text = sRef
        VfrmEvoluRef.slueAlmacen.EditValue = nCdAlma
        VfrmEvoluRef.txtDescripcion.Text = sDescri
        VfrmEvoluRef.Evolucion()
        VfrmEvoluRef.CargarTodo(nCdAlma, sRef)

    End Sub

    ''' <summary>
    ''' Takes no key. It refuses only when the spaces window is open and not in "CONSULTAS";
    ''' otherwise it docks, shows and focuses the window without loading a record.
    ''' </summary>
    Sub AbrirEspaciosCRM()

        Dim bEstaAbierto = GetOpenFormTitles(frmEspaciosCRM.Text)

        If bEstaAbierto = True Then
            If frmEspaciosCRM.CtlBarraMto.ModoBarra <> "CONSULTAS" Then
                objMsgBoxVoz.Show("No se puede consultar el espacio. Hay uno en modo Altas o Edición.", False, False, False, "", "")
                Exit Sub
            End If
        End If

        frmEspaciosCRM.MdiParent = frmPrincipal
        frmEspaciosCRM.Show()
        frmEspaciosCRM.Focus()

    End Sub

    ''' <summary>
    ''' Same flow as AbrirEspaciosCRM for the wedding planner window.
    ''' </summary>
    Sub AbrirWeddingPlannerCRM()

        Dim bEstaAbierto = GetOpenFormTitles(frmWeddingPlanner.Text)

        If bEstaAbierto = True Then
            If frmWeddingPlanner.CtlBarraMto.ModoBarra <> "CONSULTAS" Then
                objMsgBoxVoz.Show("No se puede consultar el Wedding Planner. Hay uno en modo Altas o Edición.", False, False, False, "", "")
                Exit Sub
            End If
        End If

        frmWeddingPlanner.MdiParent = frmPrincipal
        frmWeddingPlanner.Show()
        frmWeddingPlanner.Focus()

    End Sub

    ''' <summary>
    ''' Zero is ignored, and an open window in edit mode keeps focus and exits. Unlike the customer
    ''' routine, an open window in consult mode goes through the same wait form, assign, show and
    ''' load path as a closed one.
    ''' </summary>
    Sub AbrirOperarios(nCdCodigo As Long)

        If nCdCodigo = 0 Then Exit Sub

        Dim bEstaAbierto = GetOpenFormTitles(frmOperarios.Text)

        If bEstaAbierto = True Then
            If frmOperarios.CtlBarraMto.ModoBarra <> "CONSULTAS" Then
                objMsgBoxVoz.Show("No se puede consultar el operario. Hay uno en modo Altas o Edición.", False, False, False, "", "")
                frmOperarios.Focus()
                Exit Sub
            End If
        End If

        Call AbrirFrmEspereConBloqueo()
        frmOperarios.Focus()
        frmOperarios.txtCodigo.EditValue = nCdCodigo
        frmOperarios.bNoCargarFicheros = True
        frmOperarios.MdiParent = frmPrincipal
        frmOperarios.Show()
        frmOperarios.CargarDocumento()
        Call CerrarFrmEspereConBloqueo()

        frmOperarios.Focus()

    End Sub

    ''' <summary>
    ''' Shows the incidents for one document in a new modal window that the Using block disposes
    ''' after it closes. VerIncidencias gets the number before the type, the reverse of this
    ''' routine's parameter order, and bVerOpciones is set before it runs.
    ''' </summary>
    Sub MostrarIncidenciasDoc(sTipoDoc As String, sNumDoc As String, sTitulo As String, Optional sFiltro As String = "", Optional bVerOpciones As Boolean = False)
        Using VfrmTemp As New frmMostrarIncidencias
            VfrmTemp.bVerOpciones = bVerOpciones
            VfrmTemp.VerIncidencias(sNumDoc, sTipoDoc, sTitulo, sFiltro)
            VfrmTemp.ShowDialog()
        End Using
    End Sub

#End Region

End Module
