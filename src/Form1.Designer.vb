<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.txtArchivo = New System.Windows.Forms.TextBox()
        Me.stBar = New System.Windows.Forms.StatusStrip()
        Me.stLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuTA = New System.Windows.Forms.MenuStrip()
        Me.menuArchivo = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuAbrir = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuGuardar = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuCerrar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.subMenuSalir = New System.Windows.Forms.ToolStripMenuItem()
        Me.Openfd = New System.Windows.Forms.OpenFileDialog()
        Me.EdiciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.subMenuBuscarTexto = New System.Windows.Forms.ToolStripMenuItem()
        Me.stBar.SuspendLayout()
        Me.MenuTA.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtArchivo
        '
        Me.txtArchivo.Location = New System.Drawing.Point(0, 27)
        Me.txtArchivo.Multiline = True
        Me.txtArchivo.Name = "txtArchivo"
        Me.txtArchivo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtArchivo.Size = New System.Drawing.Size(708, 345)
        Me.txtArchivo.TabIndex = 0
        '
        'stBar
        '
        Me.stBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stLabel})
        Me.stBar.Location = New System.Drawing.Point(0, 375)
        Me.stBar.Name = "stBar"
        Me.stBar.Size = New System.Drawing.Size(708, 22)
        Me.stBar.TabIndex = 1
        Me.stBar.Text = "StatusStrip1"
        '
        'stLabel
        '
        Me.stLabel.Name = "stLabel"
        Me.stLabel.Size = New System.Drawing.Size(35, 17)
        Me.stLabel.Text = "Listo."
        '
        'MenuTA
        '
        Me.MenuTA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuArchivo, Me.EdiciónToolStripMenuItem})
        Me.MenuTA.Location = New System.Drawing.Point(0, 0)
        Me.MenuTA.Name = "MenuTA"
        Me.MenuTA.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuTA.Size = New System.Drawing.Size(708, 24)
        Me.MenuTA.TabIndex = 2
        Me.MenuTA.Text = "MenuStrip1"
        '
        'menuArchivo
        '
        Me.menuArchivo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuAbrir, Me.subMenuGuardar, Me.subMenuCerrar, Me.ToolStripSeparator1, Me.subMenuSalir})
        Me.menuArchivo.Name = "menuArchivo"
        Me.menuArchivo.Size = New System.Drawing.Size(60, 20)
        Me.menuArchivo.Text = "Archivo"
        '
        'subMenuAbrir
        '
        Me.subMenuAbrir.Name = "subMenuAbrir"
        Me.subMenuAbrir.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.subMenuAbrir.Size = New System.Drawing.Size(158, 22)
        Me.subMenuAbrir.Text = "Abrir"
        '
        'subMenuGuardar
        '
        Me.subMenuGuardar.Name = "subMenuGuardar"
        Me.subMenuGuardar.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.subMenuGuardar.Size = New System.Drawing.Size(158, 22)
        Me.subMenuGuardar.Text = "Guardar"
        '
        'subMenuCerrar
        '
        Me.subMenuCerrar.Name = "subMenuCerrar"
        Me.subMenuCerrar.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.subMenuCerrar.Size = New System.Drawing.Size(158, 22)
        Me.subMenuCerrar.Text = "Cerrar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(155, 6)
        '
        'subMenuSalir
        '
        Me.subMenuSalir.Name = "subMenuSalir"
        Me.subMenuSalir.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.subMenuSalir.Size = New System.Drawing.Size(158, 22)
        Me.subMenuSalir.Text = "Salir"
        '
        'Openfd
        '
        Me.Openfd.DefaultExt = "*.txt"
        Me.Openfd.FileName = "*.txt"
        Me.Openfd.Filter = "Archivos de texto (*.txt) | *.txt"
        Me.Openfd.Title = "Abrir Archivo"
        '
        'EdiciónToolStripMenuItem
        '
        Me.EdiciónToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.subMenuBuscarTexto})
        Me.EdiciónToolStripMenuItem.Name = "EdiciónToolStripMenuItem"
        Me.EdiciónToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.EdiciónToolStripMenuItem.Text = "Edición"
        '
        'subMenuBuscarTexto
        '
        Me.subMenuBuscarTexto.Name = "subMenuBuscarTexto"
        Me.subMenuBuscarTexto.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.subMenuBuscarTexto.Size = New System.Drawing.Size(236, 22)
        Me.subMenuBuscarTexto.Text = "Buscar cadena de texto"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(708, 397)
        Me.Controls.Add(Me.stBar)
        Me.Controls.Add(Me.MenuTA)
        Me.Controls.Add(Me.txtArchivo)
        Me.MainMenuStrip = Me.MenuTA
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Trabajo con Archivos"
        Me.stBar.ResumeLayout(False)
        Me.stBar.PerformLayout()
        Me.MenuTA.ResumeLayout(False)
        Me.MenuTA.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtArchivo As System.Windows.Forms.TextBox
    Friend WithEvents stBar As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuTA As System.Windows.Forms.MenuStrip
    Friend WithEvents menuArchivo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuAbrir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents subMenuSalir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Openfd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents stLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents subMenuCerrar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuGuardar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EdiciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subMenuBuscarTexto As System.Windows.Forms.ToolStripMenuItem

End Class
