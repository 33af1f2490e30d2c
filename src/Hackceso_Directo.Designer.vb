<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hackceso_Directo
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Hackceso_Directo))
        Me.Herramientas = New System.Windows.Forms.ListBox
        Me.Icono = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.MenuHerramientas = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.BtnEjecutar = New System.Windows.Forms.Button
        Me.BtnEditar = New System.Windows.Forms.Button
        Me.BtnSubir = New System.Windows.Forms.Button
        Me.BtnBajar = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnInfo = New System.Windows.Forms.Button
        Me.BtnAgregar = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Herramientas
        '
        Me.Herramientas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Herramientas.FormattingEnabled = True
        Me.Herramientas.Location = New System.Drawing.Point(12, 88)
        Me.Herramientas.Name = "Herramientas"
        Me.Herramientas.Size = New System.Drawing.Size(220, 186)
        Me.Herramientas.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Herramientas, "Haz doble clic en alguna herramienta para ejecutarla")
        '
        'Icono
        '
        Me.Icono.BalloonTipTitle = "Hackceso Directo"
        Me.Icono.ContextMenuStrip = Me.MenuHerramientas
        Me.Icono.Icon = CType(resources.GetObject("Icono.Icon"), System.Drawing.Icon)
        Me.Icono.Text = "Hackceso Directo"
        Me.Icono.Visible = True
        '
        'MenuHerramientas
        '
        Me.MenuHerramientas.Name = "MenuHerramientas"
        Me.MenuHerramientas.ShowImageMargin = False
        Me.MenuHerramientas.Size = New System.Drawing.Size(36, 4)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.BtnEjecutar, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnEditar, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnSubir, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnBajar, 3, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 280)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(220, 30)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'BtnEjecutar
        '
        Me.BtnEjecutar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnEjecutar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnEjecutar.Image = Global.Hackceso_Directo.My.Resources.Resources.ejecutar
        Me.BtnEjecutar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnEjecutar.Location = New System.Drawing.Point(6, 3)
        Me.BtnEjecutar.Name = "BtnEjecutar"
        Me.BtnEjecutar.Padding = New System.Windows.Forms.Padding(7, 0, 0, 0)
        Me.BtnEjecutar.Size = New System.Drawing.Size(75, 24)
        Me.BtnEjecutar.TabIndex = 4
        Me.BtnEjecutar.Text = "Ejecutar"
        Me.BtnEjecutar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.BtnEjecutar, "Abre la aplicación seleccionada")
        Me.BtnEjecutar.UseVisualStyleBackColor = False
        '
        'BtnEditar
        '
        Me.BtnEditar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnEditar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnEditar.Image = Global.Hackceso_Directo.My.Resources.Resources.edit
        Me.BtnEditar.Location = New System.Drawing.Point(96, 3)
        Me.BtnEditar.Name = "BtnEditar"
        Me.BtnEditar.Size = New System.Drawing.Size(28, 24)
        Me.BtnEditar.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.BtnEditar, "Editar la aplicación seleccionada")
        Me.BtnEditar.UseVisualStyleBackColor = False
        '
        'BtnSubir
        '
        Me.BtnSubir.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnSubir.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSubir.Image = Global.Hackceso_Directo.My.Resources.Resources.up
        Me.BtnSubir.Location = New System.Drawing.Point(140, 3)
        Me.BtnSubir.Name = "BtnSubir"
        Me.BtnSubir.Size = New System.Drawing.Size(28, 24)
        Me.BtnSubir.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.BtnSubir, "Subir (re-ordenar)")
        Me.BtnSubir.UseVisualStyleBackColor = False
        '
        'BtnBajar
        '
        Me.BtnBajar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnBajar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnBajar.Image = Global.Hackceso_Directo.My.Resources.Resources.down
        Me.BtnBajar.Location = New System.Drawing.Point(184, 3)
        Me.BtnBajar.Name = "BtnBajar"
        Me.BtnBajar.Size = New System.Drawing.Size(28, 24)
        Me.BtnBajar.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.BtnBajar, "Bajar (re-ordenar)")
        Me.BtnBajar.UseVisualStyleBackColor = False
        '
        'BtnInfo
        '
        Me.BtnInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnInfo.BackColor = System.Drawing.SystemColors.Control
        Me.BtnInfo.Image = Global.Hackceso_Directo.My.Resources.Resources.info
        Me.BtnInfo.Location = New System.Drawing.Point(204, 58)
        Me.BtnInfo.Name = "BtnInfo"
        Me.BtnInfo.Size = New System.Drawing.Size(28, 24)
        Me.BtnInfo.TabIndex = 9
        Me.BtnInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.BtnInfo, "Acerca de...")
        Me.BtnInfo.UseVisualStyleBackColor = False
        '
        'BtnAgregar
        '
        Me.BtnAgregar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAgregar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAgregar.Image = Global.Hackceso_Directo.My.Resources.Resources.agregar
        Me.BtnAgregar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAgregar.Location = New System.Drawing.Point(12, 56)
        Me.BtnAgregar.Name = "BtnAgregar"
        Me.BtnAgregar.Padding = New System.Windows.Forms.Padding(3, 0, 6, 0)
        Me.BtnAgregar.Size = New System.Drawing.Size(80, 28)
        Me.BtnAgregar.TabIndex = 1
        Me.BtnAgregar.Text = "Agregar"
        Me.BtnAgregar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.BtnAgregar, "Agrega una nueva Herramienta a la lista de Accesos Directos")
        Me.BtnAgregar.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = Global.Hackceso_Directo.My.Resources.Resources.baner
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(244, 50)
        Me.Panel1.TabIndex = 8
        '
        'Hackceso_Directo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(244, 322)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BtnInfo)
        Me.Controls.Add(Me.Herramientas)
        Me.Controls.Add(Me.BtnAgregar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Hackceso_Directo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hackceso Directo"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnAgregar As System.Windows.Forms.Button
    Friend WithEvents Herramientas As System.Windows.Forms.ListBox
    Friend WithEvents BtnEditar As System.Windows.Forms.Button
    Friend WithEvents BtnEjecutar As System.Windows.Forms.Button
    Friend WithEvents Icono As System.Windows.Forms.NotifyIcon
    Friend WithEvents MenuHerramientas As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnSubir As System.Windows.Forms.Button
    Friend WithEvents BtnBajar As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnInfo As System.Windows.Forms.Button
End Class
