<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Clima
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Clima))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.uicIsla = New System.Windows.Forms.Label
        Me.uiAxMetaDrawArchipielago = New AxMetaDrawLib.AxMetaDraw
        Me.Label10 = New System.Windows.Forms.Label
        Me.uiLabelRad = New System.Windows.Forms.Label
        Me.uiLabelCli = New System.Windows.Forms.Label
        Me.uiLabelTer = New System.Windows.Forms.Label
        Me.uiLabelPlu = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.uiNumericUpDownCota = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.uiLabMunicipio = New System.Windows.Forms.Label
        Me.uiLabIsla = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.uiLabelMunicipio = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.uiAxMetaDrawIsla = New AxMetaDrawLib.AxMetaDraw
        Me.uiListMunicipios = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.uiButtonPluviometrica = New System.Windows.Forms.ToolStripButton
        Me.uiButtonTermica = New System.Windows.Forms.ToolStripButton
        Me.uiButtonClimatica = New System.Windows.Forms.ToolStripButton
        Me.uiButtonRadiacion = New System.Windows.Forms.ToolStripButton
        Me.uiButtonLimpiar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ImprimirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IslasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ElHierroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FuerteventuraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GranCanariaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LaGomeraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LaPalmaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LanzaroteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TenerifeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.MunicipiosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VistasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PluviométricaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TérmicaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClimáticaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RadiaciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.OcultarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AyudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AyudaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AcercaDeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.uiAxMetaDrawArchipielago, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiNumericUpDownCota, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiAxMetaDrawIsla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Size = New System.Drawing.Size(759, 466)
        Me.SplitContainer1.SplitterDistance = 295
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer2.Panel1.Controls.Add(Me.uicIsla)
        Me.SplitContainer2.Panel1.Controls.Add(Me.uiAxMetaDrawArchipielago)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer2.Panel2.Controls.Add(Me.uiLabelRad)
        Me.SplitContainer2.Panel2.Controls.Add(Me.uiLabelCli)
        Me.SplitContainer2.Panel2.Controls.Add(Me.uiLabelTer)
        Me.SplitContainer2.Panel2.Controls.Add(Me.uiLabelPlu)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer2.Panel2.Controls.Add(Me.uiNumericUpDownCota)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer2.Panel2.Controls.Add(Me.uiLabMunicipio)
        Me.SplitContainer2.Panel2.Controls.Add(Me.uiLabIsla)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer2.Panel2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplitContainer2.Size = New System.Drawing.Size(295, 466)
        Me.SplitContainer2.SplitterDistance = 183
        Me.SplitContainer2.TabIndex = 0
        '
        'uicIsla
        '
        Me.uicIsla.AutoSize = True
        Me.uicIsla.BackColor = System.Drawing.Color.Transparent
        Me.uicIsla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uicIsla.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uicIsla.Location = New System.Drawing.Point(3, 0)
        Me.uicIsla.Name = "uicIsla"
        Me.uicIsla.Size = New System.Drawing.Size(30, 18)
        Me.uicIsla.TabIndex = 9
        Me.uicIsla.Text = "Isla"
        Me.uicIsla.Visible = False
        '
        'uiAxMetaDrawArchipielago
        '
        Me.uiAxMetaDrawArchipielago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uiAxMetaDrawArchipielago.Location = New System.Drawing.Point(0, 0)
        Me.uiAxMetaDrawArchipielago.Name = "uiAxMetaDrawArchipielago"
        Me.uiAxMetaDrawArchipielago.OcxState = CType(resources.GetObject("uiAxMetaDrawArchipielago.OcxState"), AxMetaDrawLib.AxMetaDraw.State)
        Me.uiAxMetaDrawArchipielago.Size = New System.Drawing.Size(295, 183)
        Me.uiAxMetaDrawArchipielago.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(4, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 15)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Parámetros"
        '
        'uiLabelRad
        '
        Me.uiLabelRad.AutoSize = True
        Me.uiLabelRad.BackColor = System.Drawing.Color.WhiteSmoke
        Me.uiLabelRad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uiLabelRad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.uiLabelRad.Location = New System.Drawing.Point(133, 236)
        Me.uiLabelRad.Name = "uiLabelRad"
        Me.uiLabelRad.Size = New System.Drawing.Size(27, 14)
        Me.uiLabelRad.TabIndex = 18
        Me.uiLabelRad.Text = "Rad"
        '
        'uiLabelCli
        '
        Me.uiLabelCli.AutoSize = True
        Me.uiLabelCli.BackColor = System.Drawing.Color.WhiteSmoke
        Me.uiLabelCli.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uiLabelCli.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.uiLabelCli.Location = New System.Drawing.Point(133, 212)
        Me.uiLabelCli.Name = "uiLabelCli"
        Me.uiLabelCli.Size = New System.Drawing.Size(21, 14)
        Me.uiLabelCli.TabIndex = 17
        Me.uiLabelCli.Text = "Cli"
        '
        'uiLabelTer
        '
        Me.uiLabelTer.AutoSize = True
        Me.uiLabelTer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.uiLabelTer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uiLabelTer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.uiLabelTer.Location = New System.Drawing.Point(133, 188)
        Me.uiLabelTer.Name = "uiLabelTer"
        Me.uiLabelTer.Size = New System.Drawing.Size(26, 14)
        Me.uiLabelTer.TabIndex = 16
        Me.uiLabelTer.Text = "Ter"
        '
        'uiLabelPlu
        '
        Me.uiLabelPlu.AutoSize = True
        Me.uiLabelPlu.BackColor = System.Drawing.Color.WhiteSmoke
        Me.uiLabelPlu.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uiLabelPlu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.uiLabelPlu.Location = New System.Drawing.Point(133, 164)
        Me.uiLabelPlu.Name = "uiLabelPlu"
        Me.uiLabelPlu.Size = New System.Drawing.Size(24, 14)
        Me.uiLabelPlu.TabIndex = 15
        Me.uiLabelPlu.Text = "Plu"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(-15, 210)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(140, 16)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Severidad Climática:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(-15, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(140, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Zona Pluviométrica:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(-15, 235)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(140, 16)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Zona de radiación:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(-15, 185)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(140, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Zona Térmica:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'uiNumericUpDownCota
        '
        Me.uiNumericUpDownCota.BackColor = System.Drawing.Color.White
        Me.uiNumericUpDownCota.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.uiNumericUpDownCota.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uiNumericUpDownCota.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.uiNumericUpDownCota.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.uiNumericUpDownCota.Location = New System.Drawing.Point(139, 76)
        Me.uiNumericUpDownCota.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.uiNumericUpDownCota.Name = "uiNumericUpDownCota"
        Me.uiNumericUpDownCota.Size = New System.Drawing.Size(82, 16)
        Me.uiNumericUpDownCota.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(73, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 14)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "&Cota (m):"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'uiLabMunicipio
        '
        Me.uiLabMunicipio.AutoSize = True
        Me.uiLabMunicipio.BackColor = System.Drawing.Color.WhiteSmoke
        Me.uiLabMunicipio.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uiLabMunicipio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.uiLabMunicipio.Location = New System.Drawing.Point(139, 55)
        Me.uiLabMunicipio.Name = "uiLabMunicipio"
        Me.uiLabMunicipio.Size = New System.Drawing.Size(60, 14)
        Me.uiLabMunicipio.TabIndex = 3
        Me.uiLabMunicipio.Text = "Municipio"
        '
        'uiLabIsla
        '
        Me.uiLabIsla.AutoSize = True
        Me.uiLabIsla.BackColor = System.Drawing.Color.WhiteSmoke
        Me.uiLabIsla.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uiLabIsla.ForeColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.uiLabIsla.Location = New System.Drawing.Point(139, 33)
        Me.uiLabIsla.Name = "uiLabIsla"
        Me.uiLabIsla.Size = New System.Drawing.Size(26, 14)
        Me.uiLabIsla.TabIndex = 2
        Me.uiLabIsla.Text = "Isla"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(70, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 14)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Municipio:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(98, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 14)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Isla:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(4, 134)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(163, 15)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Caracterización Climática"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.SplitContainer3)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.ToolStrip1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(460, 466)
        Me.Panel2.TabIndex = 2
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer3.Panel1.Controls.Add(Me.uiLabelMunicipio)
        Me.SplitContainer3.Panel1.Controls.Add(Me.PictureBox1)
        Me.SplitContainer3.Panel1.Controls.Add(Me.uiAxMetaDrawIsla)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer3.Panel2.Controls.Add(Me.uiListMunicipios)
        Me.SplitContainer3.Size = New System.Drawing.Size(460, 441)
        Me.SplitContainer3.SplitterDistance = 288
        Me.SplitContainer3.TabIndex = 18
        '
        'uiLabelMunicipio
        '
        Me.uiLabelMunicipio.AutoSize = True
        Me.uiLabelMunicipio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uiLabelMunicipio.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uiLabelMunicipio.Location = New System.Drawing.Point(0, 0)
        Me.uiLabelMunicipio.Name = "uiLabelMunicipio"
        Me.uiLabelMunicipio.Size = New System.Drawing.Size(65, 18)
        Me.uiLabelMunicipio.TabIndex = 15
        Me.uiLabelMunicipio.Text = "Municipio"
        Me.uiLabelMunicipio.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(369, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(88, 70)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 22
        Me.PictureBox1.TabStop = False
        '
        'uiAxMetaDrawIsla
        '
        Me.uiAxMetaDrawIsla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uiAxMetaDrawIsla.Location = New System.Drawing.Point(0, 0)
        Me.uiAxMetaDrawIsla.Name = "uiAxMetaDrawIsla"
        Me.uiAxMetaDrawIsla.OcxState = CType(resources.GetObject("uiAxMetaDrawIsla.OcxState"), AxMetaDrawLib.AxMetaDraw.State)
        Me.uiAxMetaDrawIsla.Size = New System.Drawing.Size(460, 288)
        Me.uiAxMetaDrawIsla.TabIndex = 15
        '
        'uiListMunicipios
        '
        Me.uiListMunicipios.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.uiListMunicipios.ColumnWidth = 220
        Me.uiListMunicipios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uiListMunicipios.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uiListMunicipios.FormattingEnabled = True
        Me.uiListMunicipios.HorizontalScrollbar = True
        Me.uiListMunicipios.ItemHeight = 14
        Me.uiListMunicipios.Location = New System.Drawing.Point(0, 0)
        Me.uiListMunicipios.Margin = New System.Windows.Forms.Padding(6)
        Me.uiListMunicipios.MultiColumn = True
        Me.uiListMunicipios.Name = "uiListMunicipios"
        Me.uiListMunicipios.Size = New System.Drawing.Size(460, 140)
        Me.uiListMunicipios.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Municipios"
        Me.Label1.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.uiButtonPluviometrica, Me.uiButtonTermica, Me.uiButtonClimatica, Me.uiButtonRadiacion, Me.uiButtonLimpiar, Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(460, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(13, 22)
        Me.ToolStripLabel1.Text = "  "
        '
        'uiButtonPluviometrica
        '
        Me.uiButtonPluviometrica.Checked = True
        Me.uiButtonPluviometrica.CheckOnClick = True
        Me.uiButtonPluviometrica.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uiButtonPluviometrica.Image = CType(resources.GetObject("uiButtonPluviometrica.Image"), System.Drawing.Image)
        Me.uiButtonPluviometrica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uiButtonPluviometrica.Name = "uiButtonPluviometrica"
        Me.uiButtonPluviometrica.Size = New System.Drawing.Size(103, 22)
        Me.uiButtonPluviometrica.Text = "Z. Pluviométrica"
        Me.uiButtonPluviometrica.ToolTipText = "Mostar el mapa pluviometrico."
        '
        'uiButtonTermica
        '
        Me.uiButtonTermica.CheckOnClick = True
        Me.uiButtonTermica.Image = CType(resources.GetObject("uiButtonTermica.Image"), System.Drawing.Image)
        Me.uiButtonTermica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uiButtonTermica.Name = "uiButtonTermica"
        Me.uiButtonTermica.Size = New System.Drawing.Size(77, 22)
        Me.uiButtonTermica.Text = "Z. Térmica"
        Me.uiButtonTermica.ToolTipText = "Mostrar el mapa de zonas térmicas."
        '
        'uiButtonClimatica
        '
        Me.uiButtonClimatica.CheckOnClick = True
        Me.uiButtonClimatica.Image = CType(resources.GetObject("uiButtonClimatica.Image"), System.Drawing.Image)
        Me.uiButtonClimatica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uiButtonClimatica.Name = "uiButtonClimatica"
        Me.uiButtonClimatica.Size = New System.Drawing.Size(94, 22)
        Me.uiButtonClimatica.Text = "Sev. Climática"
        Me.uiButtonClimatica.ToolTipText = "Mostrar el mapa de severidad climática."
        '
        'uiButtonRadiacion
        '
        Me.uiButtonRadiacion.CheckOnClick = True
        Me.uiButtonRadiacion.Image = CType(resources.GetObject("uiButtonRadiacion.Image"), System.Drawing.Image)
        Me.uiButtonRadiacion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uiButtonRadiacion.Name = "uiButtonRadiacion"
        Me.uiButtonRadiacion.Size = New System.Drawing.Size(77, 22)
        Me.uiButtonRadiacion.Text = "Rad. Solar"
        Me.uiButtonRadiacion.ToolTipText = "Mostrar el mapa de radiación solar."
        '
        'uiButtonLimpiar
        '
        Me.uiButtonLimpiar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.uiButtonLimpiar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uiButtonLimpiar.Image = CType(resources.GetObject("uiButtonLimpiar.Image"), System.Drawing.Image)
        Me.uiButtonLimpiar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uiButtonLimpiar.Name = "uiButtonLimpiar"
        Me.uiButtonLimpiar.Size = New System.Drawing.Size(23, 22)
        Me.uiButtonLimpiar.Text = "Ocultar"
        Me.uiButtonLimpiar.ToolTipText = "Desmarcar el municipio seleccionado."
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "Imprimir"
        Me.ToolStripButton1.ToolTipText = "Imprime una ficha con el resultado de la caracterización climática."
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.IslasToolStripMenuItem, Me.VistasToolStripMenuItem, Me.AyudaToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(759, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImprimirToolStripMenuItem, Me.ToolStripSeparator2, Me.SalirToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(55, 20)
        Me.ToolStripMenuItem1.Text = "Archivo"
        '
        'ImprimirToolStripMenuItem
        '
        Me.ImprimirToolStripMenuItem.Name = "ImprimirToolStripMenuItem"
        Me.ImprimirToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.ImprimirToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.ImprimirToolStripMenuItem.Text = "Imprimir"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(141, 6)
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.SalirToolStripMenuItem.Text = "Salir"
        '
        'IslasToolStripMenuItem
        '
        Me.IslasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ElHierroToolStripMenuItem, Me.FuerteventuraToolStripMenuItem, Me.GranCanariaToolStripMenuItem, Me.LaGomeraToolStripMenuItem, Me.LaPalmaToolStripMenuItem, Me.LanzaroteToolStripMenuItem, Me.TenerifeToolStripMenuItem, Me.ToolStripSeparator3, Me.MunicipiosToolStripMenuItem})
        Me.IslasToolStripMenuItem.Name = "IslasToolStripMenuItem"
        Me.IslasToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.IslasToolStripMenuItem.Text = "Islas"
        '
        'ElHierroToolStripMenuItem
        '
        Me.ElHierroToolStripMenuItem.Name = "ElHierroToolStripMenuItem"
        Me.ElHierroToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.ElHierroToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.ElHierroToolStripMenuItem.Text = "El Hierro"
        '
        'FuerteventuraToolStripMenuItem
        '
        Me.FuerteventuraToolStripMenuItem.Name = "FuerteventuraToolStripMenuItem"
        Me.FuerteventuraToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FuerteventuraToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.FuerteventuraToolStripMenuItem.Text = "Fuerteventura"
        '
        'GranCanariaToolStripMenuItem
        '
        Me.GranCanariaToolStripMenuItem.Name = "GranCanariaToolStripMenuItem"
        Me.GranCanariaToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.GranCanariaToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.GranCanariaToolStripMenuItem.Text = "Gran Canaria"
        '
        'LaGomeraToolStripMenuItem
        '
        Me.LaGomeraToolStripMenuItem.Name = "LaGomeraToolStripMenuItem"
        Me.LaGomeraToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.LaGomeraToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.LaGomeraToolStripMenuItem.Text = "La Gomera"
        '
        'LaPalmaToolStripMenuItem
        '
        Me.LaPalmaToolStripMenuItem.Name = "LaPalmaToolStripMenuItem"
        Me.LaPalmaToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.LaPalmaToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.LaPalmaToolStripMenuItem.Text = "La Palma"
        '
        'LanzaroteToolStripMenuItem
        '
        Me.LanzaroteToolStripMenuItem.Name = "LanzaroteToolStripMenuItem"
        Me.LanzaroteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.LanzaroteToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.LanzaroteToolStripMenuItem.Text = "Lanzarote"
        '
        'TenerifeToolStripMenuItem
        '
        Me.TenerifeToolStripMenuItem.Name = "TenerifeToolStripMenuItem"
        Me.TenerifeToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.TenerifeToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.TenerifeToolStripMenuItem.Text = "Tenerife"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(175, 6)
        '
        'MunicipiosToolStripMenuItem
        '
        Me.MunicipiosToolStripMenuItem.Name = "MunicipiosToolStripMenuItem"
        Me.MunicipiosToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.MunicipiosToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.MunicipiosToolStripMenuItem.Text = "Municipios"
        '
        'VistasToolStripMenuItem
        '
        Me.VistasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PluviométricaToolStripMenuItem, Me.TérmicaToolStripMenuItem, Me.ClimáticaToolStripMenuItem, Me.RadiaciónToolStripMenuItem, Me.ToolStripSeparator1, Me.OcultarToolStripMenuItem})
        Me.VistasToolStripMenuItem.Name = "VistasToolStripMenuItem"
        Me.VistasToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.VistasToolStripMenuItem.Text = "Vistas"
        '
        'PluviométricaToolStripMenuItem
        '
        Me.PluviométricaToolStripMenuItem.Name = "PluviométricaToolStripMenuItem"
        Me.PluviométricaToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.PluviométricaToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.PluviométricaToolStripMenuItem.Text = "Pluviométrica"
        '
        'TérmicaToolStripMenuItem
        '
        Me.TérmicaToolStripMenuItem.Name = "TérmicaToolStripMenuItem"
        Me.TérmicaToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.TérmicaToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.TérmicaToolStripMenuItem.Text = "Térmica"
        '
        'ClimáticaToolStripMenuItem
        '
        Me.ClimáticaToolStripMenuItem.Name = "ClimáticaToolStripMenuItem"
        Me.ClimáticaToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.ClimáticaToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ClimáticaToolStripMenuItem.Text = "Climática"
        '
        'RadiaciónToolStripMenuItem
        '
        Me.RadiaciónToolStripMenuItem.Name = "RadiaciónToolStripMenuItem"
        Me.RadiaciónToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D4), System.Windows.Forms.Keys)
        Me.RadiaciónToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.RadiaciónToolStripMenuItem.Text = "Radiación"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(168, 6)
        '
        'OcultarToolStripMenuItem
        '
        Me.OcultarToolStripMenuItem.Name = "OcultarToolStripMenuItem"
        Me.OcultarToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OcultarToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.OcultarToolStripMenuItem.Text = "Desmarcar"
        '
        'AyudaToolStripMenuItem
        '
        Me.AyudaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AyudaToolStripMenuItem1, Me.AcercaDeToolStripMenuItem})
        Me.AyudaToolStripMenuItem.Name = "AyudaToolStripMenuItem"
        Me.AyudaToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.AyudaToolStripMenuItem.Text = "Ayuda"
        '
        'AyudaToolStripMenuItem1
        '
        Me.AyudaToolStripMenuItem1.Name = "AyudaToolStripMenuItem1"
        Me.AyudaToolStripMenuItem1.Size = New System.Drawing.Size(122, 22)
        Me.AyudaToolStripMenuItem1.Text = "Ayuda"
        '
        'AcercaDeToolStripMenuItem
        '
        Me.AcercaDeToolStripMenuItem.Name = "AcercaDeToolStripMenuItem"
        Me.AcercaDeToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.AcercaDeToolStripMenuItem.Text = "Acerca de"
        '
        'PrintDocument1
        '
        '
        'Clima
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(759, 490)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(767, 519)
        Me.Name = "Clima"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Caracterización Climática"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.uiAxMetaDrawArchipielago, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiNumericUpDownCota, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiAxMetaDrawIsla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents uiButtonPluviometrica As System.Windows.Forms.ToolStripButton
    Friend WithEvents uiButtonTermica As System.Windows.Forms.ToolStripButton
    Friend WithEvents uiButtonRadiacion As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents uiAxMetaDrawArchipielago As AxMetaDrawLib.AxMetaDraw
    Friend WithEvents uicIsla As System.Windows.Forms.Label
    Friend WithEvents uiLabMunicipio As System.Windows.Forms.Label
    Friend WithEvents uiLabIsla As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents uiLabelMunicipio As System.Windows.Forms.Label
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents uiAxMetaDrawIsla As AxMetaDrawLib.AxMetaDraw
    Friend WithEvents uiListMunicipios As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents uiButtonClimatica As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents uiNumericUpDownCota As System.Windows.Forms.NumericUpDown
    Friend WithEvents uiButtonLimpiar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uiLabelPlu As System.Windows.Forms.Label
    Friend WithEvents uiLabelRad As System.Windows.Forms.Label
    Friend WithEvents uiLabelCli As System.Windows.Forms.Label
    Friend WithEvents uiLabelTer As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImprimirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VistasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PluviométricaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TérmicaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClimáticaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadiaciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OcultarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AyudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcercaDeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IslasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ElHierroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FuerteventuraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GranCanariaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaGomeraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaPalmaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanzaroteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TenerifeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MunicipiosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents AyudaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
End Class
