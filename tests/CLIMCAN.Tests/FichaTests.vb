''' <summary>
''' Tests printing, window scaling, the About dialog, the help file and the Salir command of the
''' Clima form. Valores renders PrintDocument1 into memory and counts its dark blue pixels, and the
''' print test compares that count before and after a municipality is chosen. The scaling test reads
''' designed bounds from a second Clima and checks the shown form against ResizeLogic's rule. The
''' exit test runs this assembly's Salida module as a mono child process and reads its exit code.
''' </summary>
Public Class FichaTests
    Inherits ConFormulario

    ''' <summary>
    ''' The dark blue pixels of the printed sheet: the values that it shows.
    ''' </summary>
    Private Function Valores() As Integer
        ' A PreviewPrintController renders each page to an image instead of sending it to a
        ' printer, so the sheet can be inspected as a bitmap.
        Dim controlador As New Printing.PreviewPrintController()
        f.PrintDocument1.PrintController = controlador
        f.PrintDocument1.Print()
        Dim paginas As Printing.PreviewPageInfo() = controlador.GetPreviewPageInfo()
        Assert.AreEqual(1, paginas.Length)
        Dim cuenta As Integer = 0
        Using hoja As New Bitmap(paginas(0).Image)
            ' Sampling every second pixel in each direction quarters the work. The count only has
            ' to compare two sheets, so it need not be exact.
            For x As Integer = 0 To hoja.Width - 1 Step 2
                For y As Integer = 0 To hoja.Height - 1 Step 2
                    If hoja.GetPixel(x, y).ToArgb() = Color.DarkBlue.ToArgb() Then cuenta += 1
                Next
            Next
        End Using
        Return cuenta
    End Function

    <Test>
    Public Sub ImprimirMuestraLaFichaDeLaSeleccion()
        Dim vista As PrintPreviewDialog = Nothing
        ' Armed before the click so the modal preview is caught and closed; without it
        ' PerformClick would not return.
        CuandoSeAbra(Of CoolPrintPreviewDialog)(Sub(d)
                                                   vista = d
                                                   d.Close()
                                               End Sub)
        f.ToolStripButton1.PerformClick()
        Assert.AreSame(f.PrintDocument1, vista.Document)

        Dim sinSeleccion As Integer = Valores()
        ElegirIsla("Tenerife")
        f.uiListMunicipios.SelectedItem = "Adeje"
        ' A sheet with a chosen municipality must show more than five times the dark blue of the
        ' sheet with none.
        Assert.Greater(Valores(), sinSeleccion * 5)
    End Sub

    <Test>
    Public Sub AgrandarLaVentanaEscalaElPanelDeParametros()
        Dim panel As Control = f.SplitContainer2.Panel2
        Dim diseno As Rectangle
        Dim disenoPanel As Size
        ' A second form, read but never shown, still holds the designed bounds that the resized
        ' form is measured against.
        Using g As New Clima()
            diseno = g.Label5.Bounds
            disenoPanel = g.SplitContainer2.Panel2.Size
        End Using

        f.WindowState = FormWindowState.Normal
        f.Size = New Size(1200, 900)
        Application.DoEvents()
        ' For example, a panel designed 200 high that is now 300 high gives sy = 1.5, so a
        ' designed Y of 40 must become 60.
        Dim sx As Double = panel.Width / disenoPanel.Width
        Dim sy As Double = panel.Height / disenoPanel.Height
        Assert.Greater(sy, 1.2)
        Assert.AreEqual(CInt(diseno.X * sx), f.Label5.Left)
        Assert.AreEqual(CInt(diseno.Y * sy), f.Label5.Top)
        ' 8.25 is the designed font size; the expected size is truncated with Fix, as ResizeLogic
        ' truncates its font size.
        Assert.AreEqual(Fix(8.25 * Math.Min(sx, sy)), f.Label5.Font.Size)
        Assert.AreEqual(f.Label5.Font.Size, f.uiNumericUpDownCota.Font.Size)

        ' A panel too small for a font leaves the fonts as they were.
        Dim tamano As Single = f.Label5.Font.Size
        ' Moving the splitter to 25 pixels from the bottom squeezes the panel below 30 pixels
        ' high, where the fonts must stay as they were.
        f.SplitContainer2.SplitterDistance = f.SplitContainer2.Height - 25
        Application.DoEvents()
        Assert.Less(panel.Height, 30)
        Assert.AreEqual(tamano, f.Label5.Font.Size)
    End Sub

    <Test>
    Public Sub AcercaDeAbreElDialogoYSuBotonLoCierra()
        Dim acerca As Acerca = Nothing
        CuandoSeAbra(Of Acerca)(Sub(d)
                                    acerca = d
                                    d.uiButtonAceptar.PerformClick()
                                End Sub)
        f.AcercaDeToolStripMenuItem.PerformClick()
        Assert.IsNotNull(acerca)
        Assert.IsTrue(acerca.IsDisposed)
    End Sub

    <Test>
    Public Sub LaAyudaEstaJuntoAlPrograma()
        Dim ayuda As String = AppDomain.CurrentDomain.BaseDirectory & "Ayuda.txt"
        StringAssert.Contains("Alt+M", File.ReadAllText(ayuda))
    End Sub

    <Test>
    Public Sub SalirTerminaElPrograma()
        ' The test assembly runs under mono with Salida.Main as its entry. Exit code 0 rather than
        ' 3 shows that Salir ended the process before Environment.Exit(3) was reached.
        Dim inicio As New ProcessStartInfo("mono", """" & GetType(Salida).Assembly.Location & """") With {.UseShellExecute = False}
        Using programa As Process = Process.Start(inicio)
            ' Waiting at most 60000 ms makes a hung child fail the test instead of blocking the
            ' run.
            Assert.IsTrue(programa.WaitForExit(60000))
            Assert.AreEqual(0, programa.ExitCode)
        End Using
    End Sub

End Class
