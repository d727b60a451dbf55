<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MAIN
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MAIN))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Nudos")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Generadores")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Cargas")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Shunts")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Líneas")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Transformadores")
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ArchivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NuevoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbrirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuardarComoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlujoDeCargasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParametrosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValidarRedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResolverNewtonRaphsonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResolverNRDesacopladoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetearSistemaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerPanelUnifilarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EquiposToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NudosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeneradoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CargasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShuntsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LineasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransformadoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.DatosLineasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResultadosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NudosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeneradoresToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CargasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShuntsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LineasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MatrizDeAdmitanciasYbusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MatrizJacobianaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AyudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ACercaDeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.RedTreeView1 = New AnalisisFlujoCargas.RedTreeView()
        Me.ToolStrip.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.HelpToolStripButton})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip.Size = New System.Drawing.Size(1073, 25)
        Me.ToolStrip.TabIndex = 9
        Me.ToolStrip.Text = "ToolStrip"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NewToolStripButton.Text = "Nuevo"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.Text = "Abrir"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = "Guardar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.HelpToolStripButton.Text = "Ayuda"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivoToolStripMenuItem, Me.FlujoDeCargasToolStripMenuItem, Me.EquiposToolStripMenuItem, Me.ResultadosToolStripMenuItem1, Me.AyudaToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1073, 24)
        Me.MenuStrip1.TabIndex = 8
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ArchivoToolStripMenuItem
        '
        Me.ArchivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuevoToolStripMenuItem, Me.AbrirToolStripMenuItem, Me.GuardarComoToolStripMenuItem, Me.ImportarToolStripMenuItem, Me.ExportarToolStripMenuItem, Me.SalirToolStripMenuItem})
        Me.ArchivoToolStripMenuItem.Name = "ArchivoToolStripMenuItem"
        Me.ArchivoToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.ArchivoToolStripMenuItem.Text = "Archivo"
        '
        'NuevoToolStripMenuItem
        '
        Me.NuevoToolStripMenuItem.Name = "NuevoToolStripMenuItem"
        Me.NuevoToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.NuevoToolStripMenuItem.Text = "Nuevo"
        '
        'AbrirToolStripMenuItem
        '
        Me.AbrirToolStripMenuItem.Name = "AbrirToolStripMenuItem"
        Me.AbrirToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.AbrirToolStripMenuItem.Text = "Abrir Archivo"
        '
        'GuardarComoToolStripMenuItem
        '
        Me.GuardarComoToolStripMenuItem.Name = "GuardarComoToolStripMenuItem"
        Me.GuardarComoToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.GuardarComoToolStripMenuItem.Text = "Guardar como..."
        '
        'ImportarToolStripMenuItem
        '
        Me.ImportarToolStripMenuItem.Name = "ImportarToolStripMenuItem"
        Me.ImportarToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ImportarToolStripMenuItem.Text = "Importar archivo"
        '
        'ExportarToolStripMenuItem
        '
        Me.ExportarToolStripMenuItem.Name = "ExportarToolStripMenuItem"
        Me.ExportarToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ExportarToolStripMenuItem.Text = "Exportar"
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.SalirToolStripMenuItem.Text = "Salir"
        '
        'FlujoDeCargasToolStripMenuItem
        '
        Me.FlujoDeCargasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ParametrosToolStripMenuItem, Me.ValidarRedToolStripMenuItem, Me.ResolverNewtonRaphsonToolStripMenuItem, Me.ResolverNRDesacopladoToolStripMenuItem, Me.ResetearSistemaToolStripMenuItem, Me.VerPanelUnifilarToolStripMenuItem})
        Me.FlujoDeCargasToolStripMenuItem.Name = "FlujoDeCargasToolStripMenuItem"
        Me.FlujoDeCargasToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.FlujoDeCargasToolStripMenuItem.Text = "Flujo de Cargas"
        '
        'ParametrosToolStripMenuItem
        '
        Me.ParametrosToolStripMenuItem.Name = "ParametrosToolStripMenuItem"
        Me.ParametrosToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.ParametrosToolStripMenuItem.Text = "Parametros"
        '
        'ValidarRedToolStripMenuItem
        '
        Me.ValidarRedToolStripMenuItem.Name = "ValidarRedToolStripMenuItem"
        Me.ValidarRedToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.ValidarRedToolStripMenuItem.Text = "Validar Red"
        '
        'ResolverNewtonRaphsonToolStripMenuItem
        '
        Me.ResolverNewtonRaphsonToolStripMenuItem.Name = "ResolverNewtonRaphsonToolStripMenuItem"
        Me.ResolverNewtonRaphsonToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.ResolverNewtonRaphsonToolStripMenuItem.Text = "Resolver Sistema"
        '
        'ResolverNRDesacopladoToolStripMenuItem
        '
        Me.ResolverNRDesacopladoToolStripMenuItem.Name = "ResolverNRDesacopladoToolStripMenuItem"
        Me.ResolverNRDesacopladoToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.ResolverNRDesacopladoToolStripMenuItem.Text = "Resolver NR desacoplado"
        '
        'ResetearSistemaToolStripMenuItem
        '
        Me.ResetearSistemaToolStripMenuItem.Name = "ResetearSistemaToolStripMenuItem"
        Me.ResetearSistemaToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.ResetearSistemaToolStripMenuItem.Text = "Resetear sistema"
        '
        'VerPanelUnifilarToolStripMenuItem
        '
        Me.VerPanelUnifilarToolStripMenuItem.Name = "VerPanelUnifilarToolStripMenuItem"
        Me.VerPanelUnifilarToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.VerPanelUnifilarToolStripMenuItem.Text = "Ver Panel Unifilar"
        '
        'EquiposToolStripMenuItem
        '
        Me.EquiposToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NudosToolStripMenuItem, Me.GeneradoresToolStripMenuItem, Me.CargasToolStripMenuItem, Me.ShuntsToolStripMenuItem, Me.LineasToolStripMenuItem, Me.TransformadoresToolStripMenuItem, Me.ToolStripSeparator3, Me.DatosLineasToolStripMenuItem})
        Me.EquiposToolStripMenuItem.Name = "EquiposToolStripMenuItem"
        Me.EquiposToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.EquiposToolStripMenuItem.Text = "Equipos"
        '
        'NudosToolStripMenuItem
        '
        Me.NudosToolStripMenuItem.Name = "NudosToolStripMenuItem"
        Me.NudosToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.NudosToolStripMenuItem.Text = "Nudos"
        '
        'GeneradoresToolStripMenuItem
        '
        Me.GeneradoresToolStripMenuItem.Name = "GeneradoresToolStripMenuItem"
        Me.GeneradoresToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.GeneradoresToolStripMenuItem.Text = "Generadores"
        '
        'CargasToolStripMenuItem
        '
        Me.CargasToolStripMenuItem.Name = "CargasToolStripMenuItem"
        Me.CargasToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CargasToolStripMenuItem.Text = "Cargas"
        '
        'ShuntsToolStripMenuItem
        '
        Me.ShuntsToolStripMenuItem.Name = "ShuntsToolStripMenuItem"
        Me.ShuntsToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ShuntsToolStripMenuItem.Text = "Shunts"
        '
        'LineasToolStripMenuItem
        '
        Me.LineasToolStripMenuItem.Name = "LineasToolStripMenuItem"
        Me.LineasToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.LineasToolStripMenuItem.Text = "Lineas"
        '
        'TransformadoresToolStripMenuItem
        '
        Me.TransformadoresToolStripMenuItem.Name = "TransformadoresToolStripMenuItem"
        Me.TransformadoresToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.TransformadoresToolStripMenuItem.Text = "Transformadores"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(161, 6)
        '
        'DatosLineasToolStripMenuItem
        '
        Me.DatosLineasToolStripMenuItem.Name = "DatosLineasToolStripMenuItem"
        Me.DatosLineasToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.DatosLineasToolStripMenuItem.Text = "datos lineas"
        '
        'ResultadosToolStripMenuItem1
        '
        Me.ResultadosToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NudosToolStripMenuItem1, Me.GeneradoresToolStripMenuItem1, Me.CargasToolStripMenuItem1, Me.ShuntsToolStripMenuItem1, Me.LineasToolStripMenuItem1, Me.MatrizDeAdmitanciasYbusToolStripMenuItem, Me.MatrizJacobianaToolStripMenuItem, Me.InformeToolStripMenuItem})
        Me.ResultadosToolStripMenuItem1.Name = "ResultadosToolStripMenuItem1"
        Me.ResultadosToolStripMenuItem1.Size = New System.Drawing.Size(76, 20)
        Me.ResultadosToolStripMenuItem1.Text = "Resultados"
        '
        'NudosToolStripMenuItem1
        '
        Me.NudosToolStripMenuItem1.Name = "NudosToolStripMenuItem1"
        Me.NudosToolStripMenuItem1.Size = New System.Drawing.Size(219, 22)
        Me.NudosToolStripMenuItem1.Text = "Nudos"
        '
        'GeneradoresToolStripMenuItem1
        '
        Me.GeneradoresToolStripMenuItem1.Name = "GeneradoresToolStripMenuItem1"
        Me.GeneradoresToolStripMenuItem1.Size = New System.Drawing.Size(219, 22)
        Me.GeneradoresToolStripMenuItem1.Text = "Generadores"
        '
        'CargasToolStripMenuItem1
        '
        Me.CargasToolStripMenuItem1.Name = "CargasToolStripMenuItem1"
        Me.CargasToolStripMenuItem1.Size = New System.Drawing.Size(219, 22)
        Me.CargasToolStripMenuItem1.Text = "Cargas"
        '
        'ShuntsToolStripMenuItem1
        '
        Me.ShuntsToolStripMenuItem1.Name = "ShuntsToolStripMenuItem1"
        Me.ShuntsToolStripMenuItem1.Size = New System.Drawing.Size(219, 22)
        Me.ShuntsToolStripMenuItem1.Text = "Shunts"
        '
        'LineasToolStripMenuItem1
        '
        Me.LineasToolStripMenuItem1.Name = "LineasToolStripMenuItem1"
        Me.LineasToolStripMenuItem1.Size = New System.Drawing.Size(219, 22)
        Me.LineasToolStripMenuItem1.Text = "Lineas / Transformadores"
        '
        'MatrizDeAdmitanciasYbusToolStripMenuItem
        '
        Me.MatrizDeAdmitanciasYbusToolStripMenuItem.Name = "MatrizDeAdmitanciasYbusToolStripMenuItem"
        Me.MatrizDeAdmitanciasYbusToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.MatrizDeAdmitanciasYbusToolStripMenuItem.Text = "Matriz de admitancias Ybus"
        '
        'MatrizJacobianaToolStripMenuItem
        '
        Me.MatrizJacobianaToolStripMenuItem.Name = "MatrizJacobianaToolStripMenuItem"
        Me.MatrizJacobianaToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.MatrizJacobianaToolStripMenuItem.Text = "Matriz Jacobiana"
        '
        'InformeToolStripMenuItem
        '
        Me.InformeToolStripMenuItem.Name = "InformeToolStripMenuItem"
        Me.InformeToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.InformeToolStripMenuItem.Text = "Informe Resumen"
        '
        'AyudaToolStripMenuItem
        '
        Me.AyudaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ACercaDeToolStripMenuItem})
        Me.AyudaToolStripMenuItem.Name = "AyudaToolStripMenuItem"
        Me.AyudaToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.AyudaToolStripMenuItem.Text = "Ayuda"
        '
        'ACercaDeToolStripMenuItem
        '
        Me.ACercaDeToolStripMenuItem.Name = "ACercaDeToolStripMenuItem"
        Me.ACercaDeToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.ACercaDeToolStripMenuItem.Text = "A cerca de ..."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'RedTreeView1
        '
        Me.RedTreeView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RedTreeView1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RedTreeView1.Location = New System.Drawing.Point(0, 49)
        Me.RedTreeView1.Name = "RedTreeView1"
        TreeNode1.Name = "Nudos"
        TreeNode1.Text = "Nudos"
        TreeNode2.Name = "Generadores"
        TreeNode2.Text = "Generadores"
        TreeNode3.Name = "Cargas"
        TreeNode3.Text = "Cargas"
        TreeNode4.Name = "Shunts"
        TreeNode4.Text = "Shunts"
        TreeNode5.Name = "Lineas"
        TreeNode5.Text = "Líneas"
        TreeNode6.Name = "Transformadores"
        TreeNode6.Text = "Transformadores"
        Me.RedTreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5, TreeNode6})
        Me.RedTreeView1.Size = New System.Drawing.Size(145, 504)
        Me.RedTreeView1.TabIndex = 10
        '
        'MAIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.Dibujo
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1073, 553)
        Me.Controls.Add(Me.RedTreeView1)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.Name = "MAIN"
        Me.Text = "Análisis de Flujos de carga en Sistemas eléctricos de potencia"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ArchivoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NuevoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbrirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuardarComoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FlujoDeCargasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParametrosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResolverNewtonRaphsonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResolverNRDesacopladoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetearSistemaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerPanelUnifilarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EquiposToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NudosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GeneradoresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CargasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShuntsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LineasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransformadoresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResultadosToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NudosToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GeneradoresToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CargasToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShuntsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LineasToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MatrizDeAdmitanciasYbusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MatrizJacobianaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AyudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ACercaDeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedTreeView1 As AnalisisFlujoCargas.RedTreeView
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ValidarRedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DatosLineasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
