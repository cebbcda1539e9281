<Assembly: Apartment(Threading.ApartmentState.STA)>

''' <summary>
''' Opens the real Clima form for each test and works it as a user does: the mouse on its maps, pointing at the
''' centre of an object of the map's drawing, and its menus, buttons, list and altitude box.
''' </summary>
Public MustInherit Class ConFormulario

    Protected f As Clima

    <SetUp>
    Public Sub Abrir()
        f = New Clima()
        f.Show()
        Application.DoEvents()
    End Sub

    <TearDown>
    Public Sub Cerrar()
        f.Dispose()
    End Sub

    Protected ReadOnly Property Archipielago As AxMetaDrawLib.AxMetaDraw
        Get
            Return f.uiAxMetaDrawArchipielago
        End Get
    End Property

    Protected ReadOnly Property Isla As AxMetaDrawLib.AxMetaDraw
        Get
            Return f.uiAxMetaDrawIsla
        End Get
    End Property

    ''' <summary>
    ''' The drawing shown on a map: the archipelago's, or the chosen island's.
    ''' </summary>
    Private Function Dibujo(ByVal mapa As Control) As String
        If mapa Is Archipielago Then
            Return "Archipielago.mdp"
        End If
        Return Path.Combine("Imagenes", f.uiLabIsla.Text & ".mdp")
    End Function

    ''' <summary>
    ''' Where a user points at the object tagged valor: the centre of its shape, with the drawing fitted to the map.
    ''' </summary>
    Protected Function Punto(ByVal mapa As Control, ByVal valor As String) As Point
        Dim lineas As String() = File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Dibujo(mapa)))
        Dim tam As String() = lineas(0).Split(" "c)
        Dim campos As String() = lineas.Skip(1).Select(Function(l) l.Split(";"c)).First(Function(c) c(1) = valor)
        Dim xy As Integer()() = campos(4).Split(" "c).Select(Function(p) p.Split(","c).Select(AddressOf Integer.Parse).ToArray()).ToArray()
        Dim escala As Double = Math.Min(mapa.ClientSize.Width / CInt(tam(1)), mapa.ClientSize.Height / CInt(tam(2)))
        Return New Point(CInt((mapa.ClientSize.Width - CInt(tam(1)) * escala) / 2 + xy.Average(Function(p) p(0)) * escala),
                         CInt((mapa.ClientSize.Height - CInt(tam(2)) * escala) / 2 + xy.Average(Function(p) p(1)) * escala))
    End Function

    ''' <summary>
    ''' Raises a mouse or key event on a control, as the user's hand does.
    ''' </summary>
    Protected Shared Sub Raton(ByVal control As Control, ByVal evento As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(evento, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {e})
        Application.DoEvents()
    End Sub

    Protected Sub Pasar(ByVal mapa As Control, ByVal valor As String)
        Dim p As Point = Punto(mapa, valor)
        Raton(mapa, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, p.X, p.Y, 0))
    End Sub

    Protected Sub Clic(ByVal mapa As Control, ByVal valor As String)
        Dim p As Point = Punto(mapa, valor)
        Raton(mapa, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0))
    End Sub

    Protected Shared Sub Dejar(ByVal mapa As Control)
        Raton(mapa, "OnMouseLeave", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Whether the map shows the object tagged valor.
    ''' </summary>
    Protected Shared Function Marcado(ByVal mapa As AxMetaDrawLib.AxMetaDraw, ByVal valor As String) As Boolean
        Return mapa.FindObjectTags("*", valor, 0) <> 0 AndAlso mapa.ObjVisible
    End Function

    ''' <summary>
    ''' Islas > the island's menu item.
    ''' </summary>
    Protected Sub ElegirIsla(ByVal nombre As String)
        f.IslasToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem)().First(Function(i) i.Text = nombre).PerformClick()
    End Sub

    Protected Shared Function Zona(ByVal codigo As String, ByVal descripcion As String) As String
        Return codigo & Space(6) & descripcion
    End Function

    ''' <summary>
    ''' Does accion on the dialog of type T as soon as it opens; the caller then opens it.
    ''' </summary>
    Protected Shared Sub CuandoSeAbra(Of T As Form)(ByVal accion As Action(Of T))
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick, Sub()
                                   Dim dialogo As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(d) d.Modal)
                                   If dialogo IsNot Nothing AndAlso dialogo.Visible Then
                                       reloj.Dispose()
                                       accion(dialogo)
                                   End If
                               End Sub
        reloj.Start()
    End Sub

End Class

''' <summary>
''' Run as a child process by the exit test: opens the form as the program does and chooses Archivo > Salir. The
''' exit code is 3 if the program goes on.
''' </summary>
Public Module Salida
    Public Sub Main()
        Dim f As New Clima()
        f.Show()
        Application.DoEvents()
        f.SalirToolStripMenuItem.PerformClick()
        Environment.Exit(3)
    End Sub
End Module
