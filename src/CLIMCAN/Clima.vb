''' <summary>
''' A Windows Forms window that lets the user pick an island on an archipelago map, then a
''' municipality on that island's map, and shows the climate zones that apply to that municipality
''' at a chosen altitude. Clicking the archipelago control loads the island's picture into the
''' second map control and fills the municipality list from Municipios.xml. Picking a municipality
''' in either the picture or the list highlights its shape and queries the zone table read from
''' TablasClimaticas.xml at construction. The fields islaseleccionada, municipioseleccionado and
''' Vista carry the current island, municipality and layer between event handlers, and the hot-spot
''' handlers read them to decide which shapes stay lit when the pointer leaves. Layer buttons and
''' menu items switch which tagged layer is shown, and the print page copies the labels' current
''' values onto paper.
''' </summary>
Public Class Clima

    Private islaseleccionada As String
    Private municipioseleccionado As String
    Private Vista As String
    Private Const VIS_PLUVIOMETRICA As String = "Pluviometrica"
    Private Const VIS_TERMICA As String = "Termica"
    Private Const VIS_RADIACION As String = "Radiacion"
    Private Const VIS_CLIMATICA As String = "Climatica"

    Private iHeight As Integer
    Private iWidth As Integer

    Private sobrecota As Boolean

    Private dtZonas As New DataTable

    Private MargenAltura As Integer
    Private CanResize As Boolean

#Region "Primer Nivel"

    Public Sub New()
        Try
            InitializeComponent()

            MargenAltura = ObtenerMargenAltura()

            uiLabIsla.Text = ""
            uiLabMunicipio.Text = ""
            LimpiarZonas()

            uiAxMetaDrawIsla.Current = 0

            Vista = VIS_PLUVIOMETRICA


            iHeight = SplitContainer2.Panel2.Height
            iWidth = SplitContainer2.Panel2.Width
            ResizeLogic.GetLocation(SplitContainer2.Panel2)

            dtZonas.TableName = "Zonas"

            dtZonas.ReadXml(String.Format("{0}TablasClimaticas.xml", AppDomain.CurrentDomain.BaseDirectory))

            uiAxMetaDrawArchipielago.Focus()

        Catch Ex As Exception
            MessageBox.Show(Ex.Message)
        End Try
    End Sub

    Private Sub uiAxMetaDrawArchipielago_OnHotSpot(ByVal sender As Object, ByVal e As AxMetaDrawLib._DMetaDrawEvents_OnHotSpotEvent) Handles uiAxMetaDrawArchipielago.OnHotSpot

        uicIsla.Left = e.x - uicIsla.Width / 2
        uicIsla.Top = e.y - 10 - uicIsla.Height

        Select Case e.state
            Case MetaDrawLib.C_HotSpotEvent.EHS_ENTER
                'Entrando en la isla
                uicIsla.Text = uiAxMetaDrawArchipielago.ObjTag
                uiAxMetaDrawArchipielago.ObjVisible = True
                uicIsla.Visible = True

            Case MetaDrawLib.C_HotSpotEvent.EHS_LEAVE
                'Saliendo de la isla
                If Not islaseleccionada = uiAxMetaDrawArchipielago.ObjTag Then
                    uiAxMetaDrawArchipielago.ObjVisible = False
                End If
                uicIsla.Visible = False
        End Select

    End Sub

#End Region

#Region "Botones"

    Private Sub uiButtonPluviometrica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uiButtonPluviometrica.Click

        uiButtonClimatica.Checked = False
        uiButtonRadiacion.Checked = False
        uiButtonTermica.Checked = False
        uiButtonPluviometrica.Checked = True

        Vista = VIS_PLUVIOMETRICA

        PonerVista(Vista)

    End Sub

    Private Sub uiButtonTermica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uiButtonTermica.Click

        Try
            uiButtonClimatica.Checked = False
            uiButtonRadiacion.Checked = False
            uiButtonPluviometrica.Checked = False
            uiButtonTermica.Checked = True

            Vista = VIS_TERMICA

            PonerVista(Vista)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    Private Sub uiButtonRadiacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uiButtonRadiacion.Click

        uiButtonClimatica.Checked = False
        uiButtonPluviometrica.Checked = False
        uiButtonTermica.Checked = False
        uiButtonRadiacion.Checked = True

        Vista = VIS_RADIACION

        PonerVista(Vista)

    End Sub

#End Region

    Private Sub uiAxMetaDrawArchipielago_HitObject(ByVal sender As Object, ByVal e As AxMetaDrawLib._DMetaDrawEvents_HitObjectEvent) Handles uiAxMetaDrawArchipielago.HitObject

        uiAxMetaDrawIsla.Clear()
        uiAxMetaDrawIsla.Refresh()
        islaseleccionada = uiAxMetaDrawArchipielago.ObjTag.ToString
        municipioseleccionado = ""
        uiLabMunicipio.Text = ""

        uiLabelCli.Text = ""
        uiLabelPlu.Text = ""
        uiLabelRad.Text = ""
        uiLabelTer.Text = ""

        uiLabIsla.Text = islaseleccionada

        ApagarIslas(islaseleccionada)

        uiListMunicipios.Items.Clear()
        Me.Refresh()

        'Activamos la ficha
        uiAxMetaDrawIsla.LoadPicture(String.Format(AppDomain.CurrentDomain.BaseDirectory & "Imagenes\{0}.mdp", uiAxMetaDrawArchipielago.ObjTag), MetaDrawLib.C_PictureDest.PIC_PICTURE)

        Dim municipios As String()
        municipios = Nothing
        Dim cadena As String = ObtenerMunicipios(islaseleccionada)

        Dim muni As String
        If cadena IsNot Nothing Then
            municipios = cadena.Split(CChar(";"))
            For Each muni In municipios
                uiListMunicipios.Items.Add(muni)
            Next
        End If


        PonerVista(Vista)


    End Sub

    Private Function ObtenerMunicipios(ByVal isla As String) As String
        Dim municipios As String
        isla = isla.Replace(" ", "_")
        Try
            Dim xml As New Xml.XmlDocument
            Dim fichero As String = String.Format("{0}Municipios.xml", AppDomain.CurrentDomain.BaseDirectory)
            xml.Load(fichero)

            Dim nodos As Xml.XmlNodeList = xml.SelectNodes(String.Format("/islas/{0}", isla))
            municipios = nodos.Item(0).Attributes.GetNamedItem("municipios").Value.ToString
        Catch Ex As Exception
            MessageBox.Show(Ex.Message)
            municipios = Nothing
        End Try
        Return municipios
    End Function
    Private Function ObtenerMargenAltura() As Integer
        Dim imargen As Integer
        Try
            Dim xml As New Xml.XmlDocument
            Dim fichero As String = String.Format("{0}Municipios.xml", AppDomain.CurrentDomain.BaseDirectory)
            xml.Load(fichero)

            Dim nodos As Xml.XmlNodeList = xml.SelectNodes(String.Format("/islas/MargenAltura"))
            imargen = CInt(nodos.Item(0).Attributes.GetNamedItem("Margen").Value.ToString)
        Catch Ex As Exception
            MessageBox.Show(Ex.Message)
            imargen = 0
        End Try
        Return imargen
    End Function


#Region "VerMunicios"

    Private Sub ApagarIslas(ByVal Isla As String)

        uiAxMetaDrawArchipielago.FindObjectTags("*", "Tenerife", 0)
        uiAxMetaDrawArchipielago.ObjVisible = False
        uiAxMetaDrawArchipielago.FindObjectTags("*", "La Palma", 0)
        uiAxMetaDrawArchipielago.ObjVisible = False
        uiAxMetaDrawArchipielago.FindObjectTags("*", "La Gomera", 0)
        uiAxMetaDrawArchipielago.ObjVisible = False
        uiAxMetaDrawArchipielago.FindObjectTags("*", "El Hierro", 0)
        uiAxMetaDrawArchipielago.ObjVisible = False
        uiAxMetaDrawArchipielago.FindObjectTags("*", "Gran Canaria", 0)
        uiAxMetaDrawArchipielago.ObjVisible = False
        uiAxMetaDrawArchipielago.FindObjectTags("*", "Lanzarote", 0)
        uiAxMetaDrawArchipielago.ObjVisible = False
        uiAxMetaDrawArchipielago.FindObjectTags("*", "Fuerteventura", 0)
        uiAxMetaDrawArchipielago.ObjVisible = False

        'Encendemos la que queremos ver
        uiAxMetaDrawArchipielago.FindObjectTags("*", Isla, 0)
        uiAxMetaDrawArchipielago.ObjVisible = True

    End Sub

    Private Sub PonerVista(ByVal Vista As String)

        If uiAxMetaDrawIsla.Picture.Height = 2 Then
            Exit Sub
        End If

        uiAxMetaDrawIsla.FindObjectTags("*", VIS_PLUVIOMETRICA, 0)
        uiAxMetaDrawIsla.ObjVisible = False
        uiAxMetaDrawIsla.FindObjectTags("*", VIS_TERMICA, 0)
        uiAxMetaDrawIsla.ObjVisible = False
        uiAxMetaDrawIsla.FindObjectTags("*", VIS_RADIACION, 0)
        uiAxMetaDrawIsla.ObjVisible = False
        uiAxMetaDrawIsla.FindObjectTags("*", VIS_CLIMATICA, 0)
        uiAxMetaDrawIsla.ObjVisible = False

        'Encendemos la que queremos ver
        uiAxMetaDrawIsla.FindObjectTags("*", Vista, 0)
        uiAxMetaDrawIsla.ObjVisible = True

    End Sub

    Private Sub ApagarMunicipios(ByVal Municipio As String)

        For Each mun As String In uiListMunicipios.Items
            If Not uiAxMetaDrawIsla.FindObjectTags("*", mun, 0) = 0 Then
                uiAxMetaDrawIsla.ObjVisible = False
            End If
        Next

        If Not uiAxMetaDrawIsla.FindObjectTags("Municipio", "La Graciosa", 0) = 0 Then
            uiAxMetaDrawIsla.ObjVisible = False
        End If

        'Encendemos el que queremos ver
        If Not uiAxMetaDrawIsla.FindObjectTags("*", Municipio, 0) = 0 Then
            uiAxMetaDrawIsla.ObjVisible = True
        End If

        If Municipio = "Haría" Then
            If Not uiAxMetaDrawIsla.FindObjectTags("Municipio", "La Graciosa", 0) = 0 Then
                uiAxMetaDrawIsla.ObjVisible = True
            End If
        End If

        If Municipio = "La Laguna" Then
            uiAxMetaDrawIsla.FindObjectTags("Municipio", "Tegueste", 0)
            uiAxMetaDrawIsla.DrawMode = MetaDrawLib.C_DrawMode.meStrech
            uiAxMetaDrawIsla.ObjVisible = True
        End If
        If Municipio = "Tegueste" Then
            uiAxMetaDrawIsla.FindObjectTags("Municipio", "Tegueste", 0)
            uiAxMetaDrawIsla.DrawMode = MetaDrawLib.C_DrawMode.meImposed
            uiAxMetaDrawIsla.ObjVisible = True
        End If

    End Sub

    Private Sub ObtenerZonas(ByVal Municipio As String, ByVal Cota As Integer)

        Dim MinCota As Integer
        Dim MaxCota As Integer
        Dim s As String = ""

        Dim dr As DataRow()
        dr = Nothing
        MinCota = 0
        MaxCota = 0

        If Municipio.Length = 0 Then
            Exit Sub
        End If

        Dim filtro As String = Municipio.Replace("'", "''")

        MaxCota = CInt(dtZonas.Compute("Max(AltMax)", String.Format("Municipio='{0}'", filtro)))
        MinCota = CInt(dtZonas.Compute("Min(AltMin)", String.Format("Municipio='{0}'", filtro)))

        If (Cota > MaxCota) And (Cota < (MaxCota + MargenAltura)) Then
            Cota = MaxCota
        ElseIf (Cota < MinCota) And (Cota > (MinCota - MargenAltura)) Then
            Cota = MinCota
        End If


        s = (String.Format("Municipio='{0}' AND {1} >= AltMin AND {1} <= AltMax", filtro, Cota))
        dr = dtZonas.Select(s)

        LimpiarZonas()

        Dim dr1 As DataRow
        For Each dr1 In dr
            Select Case dr1("Tipo").ToString
                Case "Pluviométrica"
                    uiLabelPlu.Text = dr1("Zona").ToString & Space(6) & dr1("Descripcion").ToString
                Case "Radiación"
                    uiLabelRad.Text = dr1("Zona").ToString & Space(6) & dr1("Descripcion").ToString
                Case "Severidad Climática"
                    uiLabelCli.Text = dr1("Zona").ToString & Space(6) & dr1("Descripcion").ToString
                Case "Térmica"
                    uiLabelTer.Text = dr1("Zona").ToString & Space(6) & dr1("Descripcion").ToString
                Case Else

            End Select

        Next

    End Sub

    Private Sub LimpiarZonas()
        If uiListMunicipios.SelectedIndex = -1 Then
            uiLabelCli.Text = ""
            uiLabelPlu.Text = ""
            uiLabelRad.Text = ""
            uiLabelTer.Text = ""
        Else

            uiLabelCli.Text = ""
            uiLabelPlu.Text = ""
            uiLabelRad.Text = ""
            uiLabelTer.Text = ""
        End If
    End Sub
#End Region

    Private Sub uiAxMetaDrawIsla_OnHotSpot(ByVal sender As Object, ByVal e As AxMetaDrawLib._DMetaDrawEvents_OnHotSpotEvent) Handles uiAxMetaDrawIsla.OnHotSpot

        uiLabelMunicipio.Left = e.x - uiLabelMunicipio.Width / 2
        uiLabelMunicipio.Top = e.y - 10 - uiLabelMunicipio.Height

        Select Case e.state
            Case MetaDrawLib.C_HotSpotEvent.EHS_ENTER
                'Entrando en la isla
                uiLabelMunicipio.Text = uiAxMetaDrawIsla.ObjTag
                uiAxMetaDrawIsla.ObjVisible = True
                uiLabelMunicipio.Visible = True

                If uiLabelMunicipio.Text = "Haría" Then
                    uiAxMetaDrawIsla.FindObjectTags("Municipio", "La Graciosa", 0)
                    uiAxMetaDrawIsla.ObjVisible = True
                    uiAxMetaDrawIsla.FindObjectTags("Municipio", "Haría", 0)
                    uiAxMetaDrawIsla.ObjVisible = True
                End If

                If uiLabelMunicipio.Text = "La Laguna" Then
                    If municipioseleccionado = "Tegueste" Then
                        'Hay que apagarlo
                    Else
                        uiAxMetaDrawIsla.FindObjectTags("Municipio", "Tegueste", 0)
                        uiAxMetaDrawIsla.DrawMode = MetaDrawLib.C_DrawMode.meStrech
                        uiAxMetaDrawIsla.ObjVisible = True
                    End If
                End If
                If uiLabelMunicipio.Text = "Tegueste" Then
                    If municipioseleccionado = "La Laguna" Then
                        uiAxMetaDrawIsla.FindObjectTags("Municipio", "Tegueste", 0)
                        uiAxMetaDrawIsla.DrawMode = MetaDrawLib.C_DrawMode.meImposed
                        uiAxMetaDrawIsla.ObjVisible = True
                    Else
                        uiAxMetaDrawIsla.FindObjectTags("Municipio", "Tegueste", 0)
                        uiAxMetaDrawIsla.DrawMode = MetaDrawLib.C_DrawMode.meImposed
                        uiAxMetaDrawIsla.ObjVisible = True

                    End If
                End If

            Case MetaDrawLib.C_HotSpotEvent.EHS_LEAVE
                'Saliendo de la isla
                If Not municipioseleccionado = uiAxMetaDrawIsla.ObjTag Then
                    uiAxMetaDrawIsla.ObjVisible = False
                End If

                uiLabelMunicipio.Visible = False

                If islaseleccionada = "Lanzarote" And Not municipioseleccionado = "Haría" Then
                    uiAxMetaDrawIsla.FindObjectTags("Municipio", "La Graciosa", 0)
                    uiAxMetaDrawIsla.ObjVisible = False
                    uiAxMetaDrawIsla.FindObjectTags("Municipio", "Haría", 0)
                    uiAxMetaDrawIsla.ObjVisible = False

                Else

                    If islaseleccionada = "Tenerife" And Not municipioseleccionado = "La Laguna" Then

                        If municipioseleccionado = "Tegueste" Then

                            uiAxMetaDrawIsla.FindObjectTags("Municipio", "Tegueste", 0)
                            uiAxMetaDrawIsla.DrawMode = MetaDrawLib.C_DrawMode.meImposed
                        Else
                            uiAxMetaDrawIsla.FindObjectTags("Municipio", "Tegueste", 0)
                            uiAxMetaDrawIsla.DrawMode = MetaDrawLib.C_DrawMode.meImposed
                            uiAxMetaDrawIsla.ObjVisible = False
                        End If
                    End If
                End If

        End Select
    End Sub

    Private Sub uiAxMetaDrawIsla_HitObject(ByVal sender As Object, ByVal e As AxMetaDrawLib._DMetaDrawEvents_HitObjectEvent) Handles uiAxMetaDrawIsla.HitObject

        municipioseleccionado = uiAxMetaDrawIsla.ObjTag.ToString
        uiLabMunicipio.Text = municipioseleccionado
        uiListMunicipios.SelectedItem = municipioseleccionado

        ApagarMunicipios(municipioseleccionado)

    End Sub

    Private Sub uiListMunicipios_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uiListMunicipios.SelectedValueChanged
        municipioseleccionado = CStr(uiListMunicipios.SelectedItem)
        uiLabMunicipio.Text = municipioseleccionado

        ApagarMunicipios(municipioseleccionado)
        ObtenerZonas(uiLabMunicipio.Text, Convert.ToInt32(uiNumericUpDownCota.Value))

    End Sub

    Private Sub SplitContainer2_Panel2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitContainer2.Panel2.Resize
        Dim f As Font
        If Label5.Top = 0 Then
            Exit Sub
        End If
        ResizeLogic.ResizeControls(SplitContainer2.Panel2)
        f = Label5.Font

        Dim fontsize As Integer
        fontsize = ResizeLogic.SetFontSize
        If fontsize = 0 Then
            Exit Sub
        End If

        uiNumericUpDownCota.Font = New Font(f.Name, fontsize, FontStyle.Regular)
        uiLabIsla.Font = New Font(f.Name, ResizeLogic.SetFontSize, FontStyle.Regular)

        uiLabelPlu.Font = New Font(f.Name, ResizeLogic.SetFontSize, FontStyle.Regular)
        uiLabelTer.Font = New Font(f.Name, ResizeLogic.SetFontSize, FontStyle.Regular)
        uiLabelRad.Font = New Font(f.Name, ResizeLogic.SetFontSize, FontStyle.Regular)
        uiLabelCli.Font = New Font(f.Name, ResizeLogic.SetFontSize, FontStyle.Regular)

        uiLabMunicipio.Font = New Font(f.Name, ResizeLogic.SetFontSize, FontStyle.Regular)
        Label10.Font = New Font(f.Name, ResizeLogic.SetFontSize, FontStyle.Regular)
        Label9.Font = New Font(f.Name, ResizeLogic.SetFontSize, FontStyle.Regular)

        Label2.Font = New Font(f.Name, ResizeLogic.SetFontSize, FontStyle.Regular)
        Label3.Font = New Font(f.Name, ResizeLogic.SetFontSize, FontStyle.Regular)
        Label4.Font = New Font(f.Name, ResizeLogic.SetFontSize, FontStyle.Regular)
        Label5.Font = New Font(f.Name, ResizeLogic.SetFontSize, FontStyle.Regular)
        Label6.Font = New Font(f.Name, ResizeLogic.SetFontSize, FontStyle.Regular)
        Label7.Font = New Font(f.Name, ResizeLogic.SetFontSize, FontStyle.Regular)
        Label8.Font = New Font(f.Name, ResizeLogic.SetFontSize, FontStyle.Regular)


        uiListMunicipios.Font = New Font(f.Name, ResizeLogic.SetFontSize, FontStyle.Regular)

        If uiListMunicipios.Font.Size > 14 Then
            uiListMunicipios.Font = New Font(f.Name, 14, FontStyle.Regular)
        End If
        uiListMunicipios.ColumnWidth = uiListMunicipios.Font.Size * 250 \ 14

    End Sub

    Private Sub uiButtonLimpiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uiButtonLimpiar.Click, OcultarToolStripMenuItem.Click

        If uiAxMetaDrawIsla.Current = 0 Then
            Exit Sub
        End If

        ApagarMunicipios("")
        uiListMunicipios.SelectedIndex = -1


    End Sub

    Private Sub uiNumericUpDownCota_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uiNumericUpDownCota.ValueChanged
        ObtenerZonas(uiLabMunicipio.Text, Convert.ToInt32(uiNumericUpDownCota.Value))
    End Sub

    Private Sub uiNumericUpDownCota_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uiNumericUpDownCota.KeyUp
        ObtenerZonas(uiLabMunicipio.Text, Convert.ToInt32(uiNumericUpDownCota.Value))
    End Sub

    Private Sub uiButtonClimatica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uiButtonClimatica.Click
        uiButtonRadiacion.Checked = False
        uiButtonPluviometrica.Checked = False
        uiButtonTermica.Checked = False
        uiButtonClimatica.Checked = True

        Vista = VIS_CLIMATICA

        PonerVista(Vista)

    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                            Handles ToolStripButton1.Click, ImprimirToolStripMenuItem.Click

        Using dlg As New CoolPrintPreviewDialog
            dlg.Document = Me.PrintDocument1
            dlg.ShowDialog(Me)
        End Using
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
    Handles PrintDocument1.PrintPage

        Dim rect As Rectangle
        Dim rectTitle As Rectangle
        Dim rectP As Rectangle
        Dim ps As Font = New Font("Segoe UI", 16, FontStyle.Bold)
        Dim PaddingTitle As Integer = 10
        Dim sf As StringFormat
        Dim sfR As StringFormat

        ps.Dispose()
        ps = New Font("Arial", 16, FontStyle.Bold)

        rect = e.MarginBounds
        rect.Height = ps.Height + PaddingTitle
        rectTitle = New Rectangle(200, 200, 150, 140)
        rectTitle.Height = ps.Height + PaddingTitle
        rectP = New Rectangle(360, 212, 300, 140)
        rectP.Height = ps.Height + PaddingTitle
        sfR = New StringFormat
        sfR.Alignment = StringAlignment.Far
        sfR.LineAlignment = StringAlignment.Far
        sf = sfR
        e.Graphics.DrawString("Caracterización Climática", ps, Brushes.Orange, rect)


        ps.Dispose()
        ps = New Font("Arial", 16, FontStyle.Regular)
        rect.Y = rect.Y + 2 * rect.Height
        rect.X = rect.X + 40
        e.Graphics.DrawString("Parámetros", ps, Brushes.Orange, rect)

        rect.Y = rect.Y + 6 * rect.Height
        e.Graphics.DrawString("Caracterización Resultante", ps, Brushes.Orange, rect)

        ps.Dispose()
        ps = New Font("Arial", 14, FontStyle.Regular)

        e.Graphics.DrawString("Isla:", ps, Brushes.Black, rectTitle, sf)
        rectTitle.Y = rectTitle.Y + rectTitle.Height
        e.Graphics.DrawString("Municipio:", ps, Brushes.Black, rectTitle, sf)
        rectTitle.Y = rectTitle.Y + rectTitle.Height
        e.Graphics.DrawString("Cota (metros):", ps, Brushes.Black, rectTitle, sf)

        ps.Dispose()
        ps = New Font("Arial", 14, FontStyle.Bold)

        e.Graphics.DrawString(uiLabIsla.Text, ps, Brushes.DarkBlue, rectP)
        rectP.Y = rectP.Y + rectP.Height
        e.Graphics.DrawString(uiLabMunicipio.Text, ps, Brushes.DarkBlue, rectP)
        rectP.Y = rectP.Y + rectP.Height
        e.Graphics.DrawString(uiNumericUpDownCota.Text, ps, Brushes.DarkBlue, rectP)

        rectTitle = New Rectangle(150, 435, 200, 140)
        rectTitle.Height = ps.Height + 10

        ps.Dispose()
        ps = New Font("Arial", 14, FontStyle.Regular)
        e.Graphics.DrawString("Zona Pluviométrica:", ps, Brushes.Black, rectTitle, sf)
        rectTitle.Y = rectTitle.Y + rectTitle.Height
        e.Graphics.DrawString("Zona Térmica:", ps, Brushes.Black, rectTitle, sf)
        rectTitle.Y = rectTitle.Y + rectTitle.Height
        e.Graphics.DrawString("Severidad Climática:", ps, Brushes.Black, rectTitle, sf)
        rectTitle.Y = rectTitle.Y + rectTitle.Height
        e.Graphics.DrawString("Zona de Radiación:", ps, Brushes.Black, rectTitle, sf)

        rectP = New Rectangle(360, 443, 300, 140)
        rectP.Height = ps.Height + 10

        ps.Dispose()
        ps = New Font("Arial", 14, FontStyle.Bold)
        e.Graphics.DrawString(uiLabelPlu.Text, ps, Brushes.DarkBlue, rectP)
        rectP.Y = rectP.Y + rectP.Height
        e.Graphics.DrawString(uiLabelTer.Text, ps, Brushes.DarkBlue, rectP)
        rectP.Y = rectP.Y + rectP.Height
        e.Graphics.DrawString(uiLabelCli.Text, ps, Brushes.DarkBlue, rectP)
        rectP.Y = rectP.Y + rectP.Height
        e.Graphics.DrawString(uiLabelRad.Text, ps, Brushes.DarkBlue, rectP)


        ps.Dispose()
        sf.Dispose()

    End Sub

    Private Sub SalirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripMenuItem.Click

        dtZonas.Clear()
        dtZonas.Dispose()
        End

    End Sub

    Private Sub PluviométricaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PluviométricaToolStripMenuItem.Click
        uiButtonPluviometrica_Click(Nothing, Nothing)
    End Sub

    Private Sub TérmicaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TérmicaToolStripMenuItem.Click
        uiButtonTermica_Click(Nothing, Nothing)
    End Sub

    Private Sub ClimáticaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClimáticaToolStripMenuItem.Click
        uiButtonClimatica_Click(Nothing, Nothing)
    End Sub

    Private Sub RadiaciónToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadiaciónToolStripMenuItem.Click
        uiButtonRadiacion_Click(Nothing, Nothing)
    End Sub

    Private Sub AcercaDeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcercaDeToolStripMenuItem.Click
        Using f As New Acerca
            f.ShowDialog()
        End Using
    End Sub

    Private Sub MunicipiosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MunicipiosToolStripMenuItem.Click

        If uiListMunicipios.Items.Count > 0 Then
            If uiListMunicipios.SelectedIndex = -1 Then uiListMunicipios.SelectedIndex = 0
            uiListMunicipios.Focus()
        End If

    End Sub

    Private Sub ElHierroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElHierroToolStripMenuItem.Click, FuerteventuraToolStripMenuItem.Click, GranCanariaToolStripMenuItem.Click, LaGomeraToolStripMenuItem.Click, LaPalmaToolStripMenuItem.Click, LanzaroteToolStripMenuItem.Click, TenerifeToolStripMenuItem.Click

        Dim tsm As ToolStripItem
        tsm = CType(sender, ToolStripItem)

        'Zoom si estamos viendo el archipelago
        uiAxMetaDrawArchipielago.FindObjectTags("*", tsm.Text, 0)
        uiAxMetaDrawArchipielago_HitObject(Nothing, Nothing)

    End Sub

    Private Sub AyudaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AyudaToolStripMenuItem1.Click
        System.Diagnostics.Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Ayuda.txt")
    End Sub
End Class
