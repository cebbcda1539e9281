''' <summary>
''' Tests the map control's wrapper and the archipelago map of the Clima form, driving the form
''' through ConFormulario's mouse helpers. AxMetaDrawTests checks two things: a member called on a
''' map without a control names itself in the error, and an event sink hands back the state its
''' handler sets. ArchipielagoTests hovers over and clicks the centre of an island's shape. It then
''' checks the floating name, the highlight, the island map and the municipality list, including a
''' run with Municipios.xml moved aside, where a modal message must be closed.
''' </summary>
Public Class AxMetaDrawTests

    <Test>
    Public Sub UnMiembroSinControlNombraElMiembro()
        Using mapa As New AxMetaDrawLib.AxMetaDraw()
            ' A map created with New and never placed on a form must throw
            ' InvalidActiveXStateException, and the message must carry the member's name.
            Dim ex As Exception = Assert.Throws(Of AxMetaDrawLib.AxMetaDraw.InvalidActiveXStateException)(Sub() mapa.FindObjectTags("*", "Tenerife", 0))
            StringAssert.Contains("FindObjectTags", ex.Message)
        End Using
    End Sub

    <Test>
    Public Sub UnEventoDevuelveAlControlLoQueCambiaElManejador()
        Using mapa As New AxMetaDrawLib.AxMetaDraw()
            AddHandler mapa.OnHotSpot, Sub(sender, e) e.state = CShort(MetaDrawLib.C_HotSpotEvent.EHS_USERCURSOR)
            Dim estado As Short = CShort(MetaDrawLib.C_HotSpotEvent.EHS_ENTER)
            ' The multicaster is the sink the control calls. The assertion relies on estado being
            ' passed by reference, so that the handler's EHS_USERCURSOR lands back in it.
            Dim sumidero As MetaDrawLib._DMetaDrawEvents = New AxMetaDrawLib.AxMetaDrawEventMulticaster(mapa)
            sumidero.OnHotSpot(10, 20, estado)
            Assert.AreEqual(CShort(MetaDrawLib.C_HotSpotEvent.EHS_USERCURSOR), estado)
        End Using
    End Sub

End Class

Public Class ArchipielagoTests
    Inherits ConFormulario

    <Test>
    Public Sub ArrancaConElArchipielagoYSinIsla()
        ' FindObjectTags returns 0 when nothing matches, so this counts the Islas menu items that
        ' have an object tagged Isla on the archipelago drawing.
        Assert.AreEqual(7, f.IslasToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem)().Count(Function(i) Archipielago.FindObjectTags("Isla", i.Text, 0) <> 0))
        Assert.AreEqual(2, Isla.Picture.Height)
        Assert.IsTrue(f.uiButtonPluviometrica.Checked)
        Assert.AreEqual("", f.uiLabIsla.Text)
        Assert.AreEqual(0, f.uiListMunicipios.Items.Count)
    End Sub

    <Test>
    Public Sub PasarSobreUnaIslaMuestraSuNombreYDejarlaLoQuita()
        Pasar(Archipielago, "Tenerife")
        Dim p As Point = Punto(Archipielago, "Tenerife")
        Assert.IsTrue(f.uicIsla.Visible)
        Assert.AreEqual("Tenerife", f.uicIsla.Text)
        ' The name label's bottom edge sits 10 pixels above the pointer. For example, with p.Y =
        ' 200 and a label 20 high, Top must be 170.
        Assert.AreEqual(p.Y - 10 - f.uicIsla.Height, f.uicIsla.Top)
        Assert.IsTrue(Marcado(Archipielago, "Tenerife"))

        Dejar(Archipielago)
        Assert.IsFalse(f.uicIsla.Visible)
        Assert.IsFalse(Marcado(Archipielago, "Tenerife"))

        ' The selected island stays highlighted when the pointer leaves it.
        Clic(Archipielago, "Tenerife")
        ' Hovering and leaving clears an unselected island, as above, so Tenerife staying marked
        ' shows that the selection outlasts the pointer.
        Pasar(Archipielago, "Tenerife")
        Dejar(Archipielago)
        Assert.IsTrue(Marcado(Archipielago, "Tenerife"))
    End Sub

    <Test>
    Public Sub ElegirUnaIslaCargaSuMapaYSusMunicipios()
        Clic(Archipielago, "Tenerife")
        Assert.AreEqual("Tenerife", f.uiLabIsla.Text)
        Assert.AreEqual(31, f.uiListMunicipios.Items.Count)
        Assert.Contains("La Laguna", f.uiListMunicipios.Items)
        Assert.AreNotEqual(0, Isla.FindObjectTags("Municipio", "Tegueste", 0))

        f.LanzaroteToolStripMenuItem.PerformClick()
        Assert.AreEqual("Lanzarote", f.uiLabIsla.Text)
        Assert.AreEqual(7, f.uiListMunicipios.Items.Count)
        Assert.AreNotEqual(0, Isla.FindObjectTags("Municipio", "La Graciosa", 0))
        Assert.IsTrue(Marcado(Archipielago, "Lanzarote"))
        Assert.IsFalse(Marcado(Archipielago, "Tenerife"))

        ' Without the municipalities file the island is still chosen, with an empty list, once the message is read.
        Dim fichero As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Municipios.xml")
        ' The file is moved aside and then restored in Finally, so later tests find it even if the
        ' click throws.
        File.Move(fichero, fichero & ".bak")
        Try
            ' The watcher is armed before the click because the message is modal: Clic only
            ' returns once the watcher has closed it.
            CuandoSeAbra(Of Form)(Sub(m) m.Close())
            Clic(Archipielago, "Tenerife")
        Finally
            File.Move(fichero & ".bak", fichero)
        End Try
        Assert.AreEqual("Tenerife", f.uiLabIsla.Text)
        Assert.AreEqual(0, f.uiListMunicipios.Items.Count)
    End Sub

End Class
