''' <summary>
''' Tests the island map's municipalities and the climate zones shown for them, working the Clima
''' form through ConFormulario's helpers. Hovering a municipality must label and mark it together
''' with its paired municipality and switch the map's DrawMode, and leaving must undo all of it.
''' Choosing a municipality from the map, the list or the Municipios menu fills the four zone
''' labels. The altitude box looks those zones up again on every change, and values just past a
''' municipality's range are taken at its limit. Further tests cover the four views and clearing the
''' selection.
''' </summary>
Public Class MunicipiosTests
    Inherits ConFormulario

    <Test>
    Public Sub PasarSobreUnMunicipioLoMuestraConSuPareja()
        ElegirIsla("Lanzarote")
        Pasar(Isla, "Haría")
        Assert.IsTrue(f.uiLabelMunicipio.Visible)
        Assert.AreEqual("Haría", f.uiLabelMunicipio.Text)
        Assert.IsTrue(Marcado(Isla, "Haría"))
        ' Hovering Haría also marks La Graciosa, its pair, and leaving must unmark both.
        Assert.IsTrue(Marcado(Isla, "La Graciosa"))
        Dejar(Isla)
        Assert.IsFalse(f.uiLabelMunicipio.Visible)
        Assert.IsFalse(Marcado(Isla, "Haría"))
        Assert.IsFalse(Marcado(Isla, "La Graciosa"))

        ElegirIsla("Tenerife")
        Pasar(Isla, "La Laguna")
        Assert.IsTrue(Marcado(Isla, "La Laguna"))
        Assert.IsTrue(Marcado(Isla, "Tegueste"))
        ' The map draws in meStrech while a municipality is hovered and returns to meImposed once
        ' the pointer leaves.
        Assert.AreEqual(MetaDrawLib.C_DrawMode.meStrech, Isla.DrawMode)
        Dejar(Isla)
        Assert.IsFalse(Marcado(Isla, "La Laguna"))
        Assert.IsFalse(Marcado(Isla, "Tegueste"))
        Assert.AreEqual(MetaDrawLib.C_DrawMode.meImposed, Isla.DrawMode)
    End Sub

    <Test>
    Public Sub ElegirUnMunicipioMarcaSuNombreYSusZonas()
        ElegirIsla("Tenerife")
        Clic(Isla, "Adeje")
        Assert.AreEqual("Adeje", f.uiLabMunicipio.Text)
        Assert.AreEqual("Adeje", f.uiListMunicipios.SelectedItem)
        Assert.IsTrue(Marcado(Isla, "Adeje"))
        ' Zona joins code and description with six spaces, the text each zone label is expected to
        ' hold.
        Assert.AreEqual(Zona("P2", "Semiárida"), f.uiLabelPlu.Text)
        Assert.AreEqual(Zona("T1", "Cálida"), f.uiLabelTer.Text)
        Assert.AreEqual(Zona("B3", "Invierno templado"), f.uiLabelCli.Text)
        Assert.AreEqual(Zona("IV", "Alta"), f.uiLabelRad.Text)

        f.uiListMunicipios.SelectedItem = "Arona"
        Assert.AreEqual("Arona", f.uiLabMunicipio.Text)
        Assert.IsTrue(Marcado(Isla, "Arona"))
        Assert.IsFalse(Marcado(Isla, "Adeje"))

        ' Islas > Municipios takes the first of the list when none is chosen.
        ElegirIsla("Lanzarote")
        ' After the island change no municipality is chosen, so the menu takes the list's first
        ' entry, Arrecife.
        f.MunicipiosToolStripMenuItem.PerformClick()
        Assert.AreEqual("Arrecife", f.uiLabMunicipio.Text)
        Assert.AreEqual(Zona("P1", "Árida"), f.uiLabelPlu.Text)
    End Sub

    <Test>
    Public Sub CambiarLaCotaVuelveABuscarLasZonas()
        ElegirIsla("Tenerife")
        f.uiListMunicipios.SelectedItem = "Adeje"
        f.uiNumericUpDownCota.Value = 590
        ' UpButton steps the value as the box's arrow does, so the lookup must follow changes made
        ' through the box itself and not only through Value.
        f.uiNumericUpDownCota.UpButton()
        f.uiNumericUpDownCota.UpButton()
        Assert.AreEqual(Zona("P3", "Subhúmeda"), f.uiLabelPlu.Text)
        Assert.AreEqual(Zona("T2", "Templada"), f.uiLabelTer.Text)

        ' Typed: the box's text, then the key that is let go.
        f.uiNumericUpDownCota.Text = "300"
        ' Setting Text and then raising OnKeyUp reproduces typing; the zones must follow 300 once
        ' the key goes up.
        Raton(f.uiNumericUpDownCota, "OnKeyUp", New KeyEventArgs(Keys.D0))
        Assert.AreEqual(Zona("P2", "Semiárida"), f.uiLabelPlu.Text)
    End Sub

    <Test>
    Public Sub UnaCotaPocoFueraDelIntervaloSeLlevaAlLimite()
        ' Vilaflor de Chasna spans 1000 to 1900 m in two bands; MargenAltura is 100.
        ElegirIsla("Tenerife")
        f.uiListMunicipios.SelectedItem = "Vilaflor de Chasna"
        ' 1950 is 50 m above the 1900 top, inside the 100 m margin, so it gets the top band's
        ' zones.
        f.uiNumericUpDownCota.Value = 1950
        Assert.AreEqual(Zona("P3", "Subhúmeda"), f.uiLabelPlu.Text)
        ' 2000 is exactly 100 m over the top, and the labels must be empty, so a value at the
        ' margin's full width already counts as out of range.
        f.uiNumericUpDownCota.Value = 2000
        Assert.AreEqual("", f.uiLabelPlu.Text)
        Assert.AreEqual("", f.uiLabelRad.Text)
        ' 950 is 50 m under the 1000 bottom, so it gets the lower band's P2.
        f.uiNumericUpDownCota.Value = 950
        Assert.AreEqual(Zona("P2", "Semiárida"), f.uiLabelPlu.Text)
        ' 900 is a full 100 m under the bottom, out of range just as 2000 is on the upper side.
        f.uiNumericUpDownCota.Value = 900
        Assert.AreEqual("", f.uiLabelPlu.Text)
    End Sub

    <Test>
    Public Sub UnaCotaEnElBordeDeDosBandasTomaLaSegunda()
        ElegirIsla("Tenerife")
        f.uiListMunicipios.SelectedItem = "Vilaflor de Chasna"
        ' 1450 sits on the shared edge of the two bands and must resolve to the upper band, giving
        ' P3 and T2.
        f.uiNumericUpDownCota.Value = 1450
        Assert.AreEqual(Zona("P3", "Subhúmeda"), f.uiLabelPlu.Text)
        Assert.AreEqual(Zona("T2", "Templada"), f.uiLabelTer.Text)
    End Sub

    <Test>
    Public Sub SinMunicipioLasZonasQuedanComoEstaban()
        ElegirIsla("Tenerife")
        f.uiListMunicipios.SelectedItem = "Adeje"
        f.uiButtonLimpiar.PerformClick()
        f.uiNumericUpDownCota.Value = 700
        Assert.AreEqual("", f.uiLabMunicipio.Text)
        ' With no municipality chosen, the altitude change does no lookup, so Adeje's P2 stays
        ' while the name is empty.
        Assert.AreEqual(Zona("P2", "Semiárida"), f.uiLabelPlu.Text)
    End Sub

    <Test>
    Public Sub CadaVistaMarcaSuBotonYMuestraSuCapa()
        ' A view chosen before any island is applied when one loads.
        f.uiButtonTermica.PerformClick()
        ElegirIsla("La Gomera")
        Assert.IsTrue(Marcado(Isla, "Termica"))
        Assert.IsFalse(Marcado(Isla, "Pluviometrica"))

        Dim vistas As New Dictionary(Of String, ToolStripItem()) From {
            {"Pluviometrica", {f.uiButtonPluviometrica, f.PluviométricaToolStripMenuItem}},
            {"Termica", {f.uiButtonTermica, f.TérmicaToolStripMenuItem}},
            {"Climatica", {f.uiButtonClimatica, f.ClimáticaToolStripMenuItem}},
            {"Radiacion", {f.uiButtonRadiacion, f.RadiaciónToolStripMenuItem}}}
        For Each vista As KeyValuePair(Of String, ToolStripItem()) In vistas
            ' Reverse clicks the menu item first and then the button, so both ways of choosing
            ' each view are exercised.
            For Each orden As ToolStripItem In vista.Value.Reverse()
                orden.PerformClick()
                For Each otra As KeyValuePair(Of String, ToolStripItem()) In vistas
                    ' After every click only the clicked view's button is checked and only its
                    ' layer is shown; the view name is the failure message.
                    Assert.AreEqual(otra.Key = vista.Key, CType(otra.Value(0), ToolStripButton).Checked, vista.Key)
                    Assert.AreEqual(otra.Key = vista.Key, Marcado(Isla, otra.Key), vista.Key)
                Next
            Next
        Next
    End Sub

    <Test>
    Public Sub DesmarcarQuitaElMunicipioElegido()
        ElegirIsla("Tenerife")
        ' Both the clear button and Ocultar must undo a map click: unmark the municipality,
        ' deselect the list (-1) and empty the name.
        For Each orden As ToolStripItem In {f.uiButtonLimpiar, f.OcultarToolStripMenuItem}
            Clic(Isla, "Adeje")
            orden.PerformClick()
            Assert.IsFalse(Marcado(Isla, "Adeje"))
            Assert.AreEqual(-1, f.uiListMunicipios.SelectedIndex)
            Assert.AreEqual("", f.uiLabMunicipio.Text)
        Next
    End Sub

End Class
