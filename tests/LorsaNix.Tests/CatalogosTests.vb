Imports LorsaNix

''' <summary>Options 5, 6 and 7 (major groups, billing groups, layouts) and their dialogs (jobs M, G, L), against the stub server.</summary>
<Collection("Programa")>
Public Class CatalogosTests

#Region "Ayudas"
    Private Shared Function Nombre(prefijo As String) As String
        ' VB's \ binds tighter than Mod, so ticks (100 ns each) become milliseconds before only
        ' the last eight digits are kept. For example, 638000000123456789 ticks give
        ' 63800000012345 ms, which leaves the suffix 12345 and the name "GRUPO PRUEBA 12345". The
        ' suffix repeats every 100,000,000 ms, about 27.8 hours.
        Return prefijo & " " & (Date.Now.Ticks \ 10000 Mod 100000000).ToString()
    End Function

    ''' <summary>Opens the program on the option and returns its screen.</summary>
    Private Shared Function Abre(Of T As Control)(ByRef frm As frmPrincipal, opcion As Integer, campo As String) As T
        ' frm is ByRef, so the caller's variable always holds the newest main form, and the
        ' caller's Finally closes that one.
        If frm IsNot Nothing Then UI.Cierra(frm)
        frm = UI.Principal()
        ' Visual Basic does not allow a ByRef parameter inside a lambda, so the form is copied to
        ' a local for the option call.
        Dim f = frm
        UI.Ejecuta(Sub() f.SeleccionaOpcion(opcion))
        Assert.Empty(UI.Errores)
        ' The screen is found by field name and cast to the caller's type, so a screen of another
        ' type throws InvalidCastException here.
        Return CType(UI.Campo(frm, campo), T)
    End Function

    ''' <summary>Index of the first row whose cell col shows valor, -1 if none.</summary>
    Private Shared Function Fila(dgv As DataGridView, col As Integer, valor As Object) As Integer
        Return UI.Ejecuta(Function()
                              For Each r As DataGridViewRow In dgv.Rows
                                  ' Both sides go through CStr, so an Integer key such as 1003
                                  ' matches a cell holding 1003 as a number or as text. The first
                                  ' match wins.
                                  If CStr(r.Cells(col).Value) = CStr(valor) Then Return r.Index
                              Next
                              ' The removal tests assert this -1 to prove that a row left the
                              ' grid.
                              Return -1
                          End Function)
    End Function

    ''' <summary>Clicks a button cell without waiting (it opens a modal dialog or a message).</summary>
    Private Shared Sub Pulsa(dgv As DataGridView, col As Integer, fila As Integer)
        ' The grids' actions are button columns, so col picks the action. These tests use 15 and
        ' 16 on major groups, 18 and 19 on billing groups, 6 and 7 on layouts, and 3 in the
        ' dialogs' lists.
        UI.Lanza(Sub() UI.Llama(dgv, "OnCellContentClick", New DataGridViewCellEventArgs(col, fila)))
    End Sub

    ''' <summary>Sets the box, clicks the button and returns the message it showed.</summary>
    Private Shared Function Captura(txt As TextBox, texto As String, btn As Button) As String
        ' The count is taken before the click, so the wait below ends only on a message raised by
        ' this click and not on one left by an earlier step.
        Dim n = UI.Mensajes.Count
        UI.Ejecuta(Sub()
                       ' The text is set and the button pressed in one call, so the click handler
                       ' sees the new text.
                       txt.Text = texto
                       btn.PerformClick()
                   End Sub)
        UI.Espera(Function() UI.Mensajes.Count > n)
        ' Only the newest message is returned, so if one click raises several, the earlier ones go
        ' unchecked.
        Return UI.UltimoMensaje()
    End Function

    Private Shared Sub CierraDialogo(dlg As Form)
        UI.Ejecuta(Sub() dlg.Close())
        UI.Espera(Function() Not dlg.Visible)
    End Sub

    Private Shared Sub EsperaCierre(dlg As Form)
        UI.Espera(Function() Not dlg.Visible)
        ' Any other DialogResult, such as Cancel, fails here, so passing proves that the save path
        ' closed the dialog.
        Assert.Equal(DialogResult.OK, dlg.DialogResult)
    End Sub

    ''' <summary>An account that belongs to no billing group.</summary>
    Private Shared Function CuentaLibre(ws As tordaRo.Service1) As Integer
        ' ObtieneCliente is called per key, in the order returned, until one has GrupoFact 0.
        ' First throws InvalidOperationException if every client is already grouped.
        Return ws.BusquedaClientes("").Select(Function(c) c.clave).First(Function(c) ws.ObtieneCliente(c)(0).GrupoFact = 0)
    End Function

    Private Shared Function NuevoGrupoFact(ws As tordaRo.Service1) As Integer
        ' The unique name lets the new group be found again by name, because AgregaGrupoFact's
        ' result is not used to get its id.
        Dim n = Nombre("GRUPO PRUEBA")
        ' GrupoFact_SeEditaYGuardaAlReabrir expects the edit dialog to preselect this payment type
        ' 1.
        ws.AgregaGrupoFact(New tordaRo.PELRERA_GruposFact With {.Nombre = n, .intTipoPago = 1})
        Return ws.ObtieneGruposFact().First(Function(g) g.Nombre = n).ID_GrupoFact
    End Function
#End Region

#Region "M. Grupos mayores"
    <Fact>
    Public Sub GrupoMayor_SeAgregaYSeListaAlReabrir()
        Dim frm As frmPrincipal = Nothing
        Try
            ' Option 5 is major groups, and the grid must already hold rows before anything is
            ' added.
            Dim scr = Abre(Of ctrCatGposMayores)(frm, 5, "CatGruposMayores")
            Assert.True(UI.Ejecuta(Function() scr.dgvGruposMayores.Rows.Count) > 0)
            ' The click goes through UI.Lanza, like Pulsa's cells, because the add button opens a
            ' modal dialog.
            UI.Lanza(Sub() scr.btnAgregar.PerformClick())
            Dim dlg = UI.Dialogo(Of frmModificarGpoMayor)()
            ' A lone space is refused like an empty name.
            Assert.Equal("Ingrese el nombre del grupo mayor.", Captura(dlg.txtNombre, " ", dlg.btnGuardar))
            Dim n = Nombre("CORPORATIVO PRUEBA")
            ' The second save on the same dialog succeeds, so the earlier refusal left the dialog
            ' open and editable.
            Assert.Equal("Grupo mayor agregado correctamente.", Captura(dlg.txtNombre, n, dlg.btnGuardar))
            EsperaCierre(dlg)
            Assert.True(Fila(scr.dgvGruposMayores, 1, n) >= 0)
            ' The screen is reopened so that finding the row again shows the group was stored, not
            ' just added to the grid.
            scr = Abre(Of ctrCatGposMayores)(frm, 5, "CatGruposMayores")
            Assert.True(Fila(scr.dgvGruposMayores, 1, n) >= 0)
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub GrupoMayor_SeEditaYGuardaAlReabrir()
        Dim frm As frmPrincipal = Nothing
        Try
            Dim scr = Abre(Of ctrCatGposMayores)(frm, 5, "CatGruposMayores")
            Dim n = Nombre("CORPORATIVO EDITAR")
            ' The group is created straight through scr.ws to skip the add dialog. The option is
            ' then reopened so the grid lists it.
            scr.ws.AgregaGrupoMayor(n)
            scr = Abre(Of ctrCatGposMayores)(frm, 5, "CatGruposMayores")
            ' Column 16 is the edit button, and it opens frmModificarGposMayores, not the add
            ' dialog frmModificarGpoMayor.
            Pulsa(scr.dgvGruposMayores, 16, Fila(scr.dgvGruposMayores, 1, n))
            Dim dlg = UI.Dialogo(Of frmModificarGposMayores)()
            ' This RFC has the shape the RFCMORAL rule in clsValidacion accepts: three letters,
            ' the valid yyMMdd date 010101 and AB1.
            UI.Ejecuta(Sub() dlg.txtRFC.Text = "CPE010101AB1")
            Assert.Equal("Grupo mayor modificado correctamente.", Captura(dlg.txtNombre, n & " SA", dlg.btnGuardar))
            EsperaCierre(dlg)
            scr = Abre(Of ctrCatGposMayores)(frm, 5, "CatGruposMayores")
            ' The row is looked up by the edited name, so a save that kept the old name leaves i
            ' at -1. Column 3 then holds the RFC.
            Dim i = Fila(scr.dgvGruposMayores, 1, n & " SA")
            Assert.True(i >= 0)
            Assert.Equal("CPE010101AB1", UI.Ejecuta(Function() scr.dgvGruposMayores.Rows(i).Cells(3).Value))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub GrupoMayor_AsignaYQuitaGruposDeFacturacion()
        Dim frm As frmPrincipal = Nothing
        Try
            Dim scr = Abre(Of ctrCatGposMayores)(frm, 5, "CatGruposMayores")
            Dim n = Nombre("CORPORATIVO ASIGNAR")
            scr.ws.AgregaGrupoMayor(n)
            ' A fresh billing group belongs to no major group, which the success and duplicate
            ' messages below rely on.
            Dim gf = NuevoGrupoFact(scr.ws)
            scr = Abre(Of ctrCatGposMayores)(frm, 5, "CatGruposMayores")
            Dim i = Fila(scr.dgvGruposMayores, 1, n)
            ' Column 15 opens the billing groups of the major group in row i. The index i stays
            ' valid because this screen is not reopened.
            Pulsa(scr.dgvGruposMayores, 15, i)
            Dim dlg = UI.Dialogo(Of frmAddGposFactGposMayor)()
            Assert.Equal("Ingrese el número del grupo de facturación que desea añadir.", Captura(dlg.txtGpoFact, "", dlg.btnAgregar))
            Assert.Equal("El grupo de facturación que ingreso no existe. Verifique por favor.", Captura(dlg.txtGpoFact, "999999", dlg.btnAgregar))
            Assert.Equal("Grupo de facturación añadido correctamente.", Captura(dlg.txtGpoFact, gf.ToString(), dlg.btnAgregar))
            ' Adding the same group a second time gives the already-grouped message, even though
            ' the group belongs to this very major group.
            Assert.Equal("El grupo de facturación ya pertenece a un grupo mayor. Verifique por favor.", Captura(dlg.txtGpoFact, gf.ToString(), dlg.btnAgregar))
            CierraDialogo(dlg)
            ' The dialog is reopened to list the group that was just added, so the removal below
            ' can find its row.
            Pulsa(scr.dgvGruposMayores, 15, i)
            dlg = UI.Dialogo(Of frmAddGposFactGposMayor)()
            Dim r = Fila(dlg.dgvGruposFact, 1, gf)
            Assert.True(r >= 0)
            Dim m = UI.Mensajes.Count
            Pulsa(dlg.dgvGruposFact, 3, r)
            UI.Espera(Function() UI.Mensajes.Count > m)
            Assert.Equal("El grupo de facturación se desagrupo correctamente", UI.UltimoMensaje())
            Assert.Equal(-1, Fila(dlg.dgvGruposFact, 1, gf))
            CierraDialogo(dlg)
            ' Cells(0) is the major group's id, so this checks the relation list that
            ' ObtieneRelGposFactGposMayo returns, not just the grid.
            Assert.Empty(scr.ws.ObtieneRelGposFactGposMayo(CInt(UI.Ejecuta(Function() scr.dgvGruposMayores.Rows(i).Cells(0).Value))))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub
#End Region

#Region "G. Grupos de facturación"
    <Fact>
    Public Sub GrupoFact_SeAgregaYSeListaAlReabrir()
        Dim frm As frmPrincipal = Nothing
        Try
            Dim scr = Abre(Of ctrCatGruposFact)(frm, 6, "CatGruposFact")
            Assert.True(UI.Ejecuta(Function() scr.dgvGruposFact.Rows.Count) > 0)
            UI.Lanza(Sub() scr.btnAgregar.PerformClick())
            Dim dlg = UI.Dialogo(Of frmAgregarGpoFact)()
            Dim n = Nombre("GRUPO NUEVO")
            ' This first save has a name but no payment type selected.
            Assert.Equal("Seleccione el tipo de pago.", Captura(dlg.txtNombre, n, dlg.btnGuardar))
            UI.Ejecuta(Sub()
                           dlg.cboTipoPago.SelectedIndex = 0
                           ' Five digits get the generic refusal and four are accepted, which is
                           ' the same limit as the CTAPAGO rule in clsValidacion.
                           dlg.txtCtaPago.Text = "12345"
                       End Sub)
            Assert.Equal("Hay datos incorrectos. Verifique por favor.", Captura(dlg.txtNombre, n, dlg.btnGuardar))
            UI.Ejecuta(Sub() dlg.txtCtaPago.Text = "1234")
            Assert.Equal("Grupo de facturación agregado correctamente.", Captura(dlg.txtNombre, n, dlg.btnGuardar))
            EsperaCierre(dlg)
            Assert.True(Fila(scr.dgvGruposFact, 1, n) >= 0)
            scr = Abre(Of ctrCatGruposFact)(frm, 6, "CatGruposFact")
            Dim i = Fila(scr.dgvGruposFact, 1, n)
            Assert.True(i >= 0)
            ' Column 15 shows the payment type by name, and index 0 of the combo appears as
            ' EFECTIVO.
            Assert.Equal("EFECTIVO", UI.Ejecuta(Function() scr.dgvGruposFact.Rows(i).Cells(15).Value))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub GrupoFact_SeEditaYGuardaAlReabrir()
        Dim frm As frmPrincipal = Nothing
        Try
            Dim scr = Abre(Of ctrCatGruposFact)(frm, 6, "CatGruposFact")
            Dim gf = NuevoGrupoFact(scr.ws)
            scr = Abre(Of ctrCatGruposFact)(frm, 6, "CatGruposFact")
            ' Column 0 holds the group's id, and column 19 is the edit button.
            Pulsa(scr.dgvGruposFact, 19, Fila(scr.dgvGruposFact, 0, gf))
            Dim dlg = UI.Dialogo(Of frmModificarGpoFact)()
            Assert.Equal(1, UI.Ejecuta(Function() dlg.cboTipoPago.SelectedValue))
            UI.Ejecuta(Sub()
                           ' The grid shows type 3 as CHEQUE after the reopen. Columns 1, 9 and 15
                           ' hold the name, city and payment type checked there.
                           dlg.cboTipoPago.SelectedValue = 3
                           dlg.txtCiudad.Text = "SALTILLO"
                       End Sub)
            Assert.Equal("Grupo de facturación modificado correctamente.", Captura(dlg.txtNombre, "GRUPO EDITADO " & gf, dlg.btnGuardar))
            EsperaCierre(dlg)
            scr = Abre(Of ctrCatGruposFact)(frm, 6, "CatGruposFact")
            Dim i = Fila(scr.dgvGruposFact, 0, gf)
            Assert.Equal({"GRUPO EDITADO " & gf, "SALTILLO", "CHEQUE"}, UI.Ejecuta(Function() {scr.dgvGruposFact.Rows(i).Cells(1).Value, scr.dgvGruposFact.Rows(i).Cells(9).Value, scr.dgvGruposFact.Rows(i).Cells(15).Value}))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub CuentasGrupo_AsignaYDesagrupaConSusErrores()
        Dim frm As frmPrincipal = Nothing
        Try
            Dim scr = Abre(Of ctrCatGruposFact)(frm, 6, "CatGruposFact")
            Dim gf = NuevoGrupoFact(scr.ws)
            Dim cta = CuentaLibre(scr.ws)
            scr = Abre(Of ctrCatGruposFact)(frm, 6, "CatGruposFact")
            Dim i = Fila(scr.dgvGruposFact, 0, gf)
            ' Column 18 opens the accounts of the billing group in row i.
            Pulsa(scr.dgvGruposFact, 18, i)
            Dim dlg = UI.Dialogo(Of frmAddCtasGpoFact)()
            Assert.Equal("Ingrese el número de la cuenta que desea añadir.", Captura(dlg.txtCta, "", dlg.btnAgregar))
            Assert.Equal("La cuenta que ingreso no existe. Verifique por favor.", Captura(dlg.txtCta, "999999", dlg.btnAgregar))
            Assert.Equal("Cuenta añadida correctamente.", Captura(dlg.txtCta, cta.ToString(), dlg.btnAgregar))
            ' An account already in a group is refused, even when that group is this one.
            Assert.Equal("La cuenta ya pertenece a un grupo de facturación. Verifique por favor.", Captura(dlg.txtCta, cta.ToString(), dlg.btnAgregar))
            CierraDialogo(dlg)
            Pulsa(scr.dgvGruposFact, 18, i)
            dlg = UI.Dialogo(Of frmAddCtasGpoFact)()
            Dim r = Fila(dlg.dgvAnadirCuentas, 1, cta)
            Assert.True(r >= 0)
            Dim m = UI.Mensajes.Count
            Pulsa(dlg.dgvAnadirCuentas, 3, r)
            UI.Espera(Function() UI.Mensajes.Count > m)
            Assert.Equal("La cuenta se desagrupo correctamente", UI.UltimoMensaje())
            Assert.Equal(-1, Fila(dlg.dgvAnadirCuentas, 1, cta))
            CierraDialogo(dlg)
            ' Ungrouping sets GrupoFact back to 0, so CuentaLibre can pick this account again in
            ' later tests.
            Assert.Equal(0, scr.ws.ObtieneCliente(cta)(0).GrupoFact)
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    ''' <summary>A seeded group with a master account and another member (group 1: 1001 master, 1002).</summary>
    Private Shared Function GrupoConMaestra(ws As tordaRo.Service1) As tordaRo.PELRERA_GruposFact
        ' First throws if no group has a master account plus at least one other member.
        ' CuentasGrupo_FijaLaCuentaMaestra switches the master to that other member.
        Return ws.ObtieneGruposFact().First(Function(g) g.CtaMaestra <> 0 AndAlso ws.ObtieneRelCtasGpos(g.ID_GrupoFact).Length > 1)
    End Function

    <Fact>
    Public Sub CuentasGrupo_NoDesagrupaLaCuentaMaestra()
        Dim frm As frmPrincipal = Nothing
        Try
            Dim scr = Abre(Of ctrCatGruposFact)(frm, 6, "CatGruposFact")
            Dim g = GrupoConMaestra(scr.ws)
            Pulsa(scr.dgvGruposFact, 18, Fila(scr.dgvGruposFact, 0, g.ID_GrupoFact))
            Dim dlg = UI.Dialogo(Of frmAddCtasGpoFact)()
            Dim m = UI.Mensajes.Count
            Pulsa(dlg.dgvAnadirCuentas, 3, Fila(dlg.dgvAnadirCuentas, 1, g.CtaMaestra))
            UI.Espera(Function() UI.Mensajes.Count > m)
            Assert.Equal("No es posible desagrupar una cuenta maestra.", UI.UltimoMensaje())
            ' After the refusal, the master account must still be among the group's stored
            ' members.
            Assert.Contains(scr.ws.ObtieneRelCtasGpos(g.ID_GrupoFact), Function(x) x.clave = g.CtaMaestra)
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub CuentasGrupo_FijaLaCuentaMaestra()
        Dim frm As frmPrincipal = Nothing
        ' g is declared outside Try so that Finally can restore the master account even when an
        ' assertion fails.
        Dim g As tordaRo.PELRERA_GruposFact = Nothing
        Try
            Dim scr = Abre(Of ctrCatGruposFact)(frm, 6, "CatGruposFact")
            g = GrupoConMaestra(scr.ws)
            Dim cta = scr.ws.ObtieneRelCtasGpos(g.ID_GrupoFact).First(Function(x) x.clave <> g.CtaMaestra).clave
            Pulsa(scr.dgvGruposFact, 18, Fila(scr.dgvGruposFact, 0, g.ID_GrupoFact))
            Dim dlg = UI.Dialogo(Of frmAddCtasGpoFact)()
            ' The dialog acts when the master account box loses focus, so each try sets the text
            ' and raises OnLostFocus without any button.
            Dim sale = Sub(texto As String) UI.Ejecuta(Sub()
                                                             dlg.txtCtaMaestra.Text = texto
                                                             UI.Llama(dlg.txtCtaMaestra, "OnLostFocus", EventArgs.Empty)
                                                         End Sub)
            ' The tries run in this order: an unknown account, a real account outside the group,
            ' then a member, which saves and closes the dialog.
            sale("999999")
            Assert.Equal("La cuenta no existe.", UI.UltimoMensaje())
            sale(CuentaLibre(scr.ws).ToString())
            Assert.Equal("La cuenta no pertenece al grupo.", UI.UltimoMensaje())
            sale(cta.ToString())
            EsperaCierre(dlg)
            ' The lambda captures scr itself, so after the reopen it reads the new grid, where
            ' column 17 shows the master account.
            Dim maestra = Function() UI.Ejecuta(Function() CStr(scr.dgvGruposFact.Rows(Fila(scr.dgvGruposFact, 0, g.ID_GrupoFact)).Cells(17).Value))
            Assert.Equal(cta.ToString(), maestra())
            scr = Abre(Of ctrCatGruposFact)(frm, 6, "CatGruposFact")
            Assert.Equal(cta.ToString(), maestra())
        Finally
            ' Puts the seeded master account back for the other tests.
            If g IsNot Nothing Then CType(UI.Campo(frm, "ws"), tordaRo.Service1).InsertaCtaMaestra(g.ID_GrupoFact, g.CtaMaestra)
            ' The form is closed only after the restore above, because that restore reaches its
            ' service through the form's ws field.
            UI.Cierra(frm)
        End Try
    End Sub
#End Region

#Region "L. Layouts"
    <Fact>
    Public Sub Layout_SeAgregaYSeListaAlReabrir()
        Dim frm As frmPrincipal = Nothing
        Try
            Dim scr = Abre(Of ctrCatLayouts)(frm, 7, "CatLayouts")
            Assert.True(UI.Ejecuta(Function() scr.dgvLayouts.Rows.Count) > 0)
            UI.Lanza(Sub() scr.btnAgregar.PerformClick())
            Dim dlg = UI.Dialogo(Of frmAgregarLayout)()
            Dim n = Nombre("Layout Prueba")
            ' With only a name filled in, the dialog asks for the name and the procedure in one
            ' message.
            Assert.Equal("Ingrese el nombre y el procedimiento almacenado del layout.", Captura(dlg.txtNombre, n, dlg.btnGuardar))
            UI.Ejecuta(Sub() dlg.txtProcedimiento.Text = "sp_LayoutTXT")
            Assert.Equal("Seleccione la extensión del layout.", Captura(dlg.txtNombre, n, dlg.btnGuardar))
            ' Index 1 of the extension combo is stored and then shown as xlsx in column 5. Column
            ' 2 holds the procedure.
            UI.Ejecuta(Sub() dlg.cboExtension.SelectedIndex = 1)
            Assert.Equal("Layout agregado correctamente.", Captura(dlg.txtNombre, n, dlg.btnGuardar))
            EsperaCierre(dlg)
            Assert.True(Fila(scr.dgvLayouts, 1, n) >= 0)
            scr = Abre(Of ctrCatLayouts)(frm, 7, "CatLayouts")
            Dim i = Fila(scr.dgvLayouts, 1, n)
            Assert.Equal({"sp_LayoutTXT", "xlsx"}, UI.Ejecuta(Function() {scr.dgvLayouts.Rows(i).Cells(2).Value, scr.dgvLayouts.Rows(i).Cells(5).Value}))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub Layout_SeEditaYGuardaAlReabrir()
        Dim frm As frmPrincipal = Nothing
        Try
            Dim scr = Abre(Of ctrCatLayouts)(frm, 7, "CatLayouts")
            Dim n = Nombre("Layout Editar")
            ' The dialog shows Tipo 1 as txt, as its first assertion checks.
            scr.ws.AgregarLayouts(New tordaRo.PELRERA_ObtieneLayouts With {.Nombre = n, .ProcedimientoSP = "sp_LayoutTXT", .Tipo = 1})
            scr = Abre(Of ctrCatLayouts)(frm, 7, "CatLayouts")
            ' Column 7 is the edit button.
            Pulsa(scr.dgvLayouts, 7, Fila(scr.dgvLayouts, 1, n))
            Dim dlg = UI.Dialogo(Of frmModificarLayout)()
            Assert.Equal("txt", UI.Ejecuta(Function() dlg.cboExtension.Text))
            UI.Ejecuta(Sub()
                           ' Value 2 is shown as xlsx after the reopen.
                           dlg.cboExtension.SelectedValue = 2
                           dlg.txtProcedimiento.Text = "sp_LayoutXLSX"
                       End Sub)
            Assert.Equal("Layout modificado correctamente.", Captura(dlg.txtNombre, n & " v2", dlg.btnGuardar))
            EsperaCierre(dlg)
            scr = Abre(Of ctrCatLayouts)(frm, 7, "CatLayouts")
            ' The row is looked up by the new name, so an unsaved rename leaves i at -1 and the
            ' next line throws.
            Dim i = Fila(scr.dgvLayouts, 1, n & " v2")
            Assert.Equal({"sp_LayoutXLSX", "xlsx"}, UI.Ejecuta(Function() {scr.dgvLayouts.Rows(i).Cells(2).Value, scr.dgvLayouts.Rows(i).Cells(5).Value}))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub

    <Fact>
    Public Sub Layout_AsignaYQuitaCuentas()
        Dim frm As frmPrincipal = Nothing
        Try
            Dim scr = Abre(Of ctrCatLayouts)(frm, 7, "CatLayouts")
            Dim n = Nombre("Layout Cuentas")
            scr.ws.AgregarLayouts(New tordaRo.PELRERA_ObtieneLayouts With {.Nombre = n, .ProcedimientoSP = "sp_LayoutTXT", .Tipo = 1})
            scr = Abre(Of ctrCatLayouts)(frm, 7, "CatLayouts")
            Dim i = Fila(scr.dgvLayouts, 1, n)
            ' Column 6 opens the accounts assigned to the layout. The layout is new, so it starts
            ' with none.
            Pulsa(scr.dgvLayouts, 6, i)
            Dim dlg = UI.Dialogo(Of frmAsignarCtasUGLayout)()
            Assert.Equal("Ingrese el número de la cuenta que desea asignar.", Captura(dlg.txtCta, "", dlg.btnAgregar))
            Assert.Equal("La cuenta que ingreso no existe. Verifique por favor.", Captura(dlg.txtCta, "999999", dlg.btnAgregar))
            ' Account 1003 must exist among the seeded clients for the success message.
            Assert.Equal("Cuenta asignada correctamente.", Captura(dlg.txtCta, "1003", dlg.btnAgregar))
            Assert.Equal("La cuenta ya está asignada al layout. Verifique por favor.", Captura(dlg.txtCta, "1003", dlg.btnAgregar))
            CierraDialogo(dlg)
            Pulsa(scr.dgvLayouts, 6, i)
            dlg = UI.Dialogo(Of frmAsignarCtasUGLayout)()
            Dim r = Fila(dlg.dgvCuentas, 1, 1003)
            Assert.True(r >= 0)
            Dim m = UI.Mensajes.Count
            Pulsa(dlg.dgvCuentas, 3, r)
            UI.Espera(Function() UI.Mensajes.Count > m)
            Assert.Equal("La cuenta se desasigno correctamente", UI.UltimoMensaje())
            CierraDialogo(dlg)
            ' Cells(0) is the layout's id, and its stored account list must be empty after the
            ' unassign.
            Assert.Empty(scr.ws.ObtieneRelLayouts(CInt(UI.Ejecuta(Function() scr.dgvLayouts.Rows(i).Cells(0).Value))))
        Finally
            UI.Cierra(frm)
        End Try
    End Sub
#End Region
End Class
