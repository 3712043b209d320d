<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class help
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(help))
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.b_helpstart = New System.Windows.Forms.ToolStripButton()
        Me.b_wbback = New System.Windows.Forms.ToolStripButton()
        Me.b_wbfor = New System.Windows.Forms.ToolStripButton()
        Me.b_refresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.b_print = New System.Windows.Forms.ToolStripButton()
        Me.b_preview = New System.Windows.Forms.ToolStripButton()
        Me.wb = New System.Windows.Forms.WebBrowser()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip2
        '
        Me.ToolStrip2.CanOverflow = False
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.b_helpstart, Me.b_wbback, Me.b_wbfor, Me.b_refresh, Me.ToolStripSeparator1, Me.b_print, Me.b_preview})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(873, 31)
        Me.ToolStrip2.TabIndex = 8
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'b_helpstart
        '
        Me.b_helpstart.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.b_helpstart.Image = CType(resources.GetObject("b_helpstart.Image"), System.Drawing.Image)
        Me.b_helpstart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.b_helpstart.Name = "b_helpstart"
        Me.b_helpstart.Size = New System.Drawing.Size(28, 28)
        Me.b_helpstart.Text = "Hilfe Startseite"
        Me.b_helpstart.ToolTipText = "Hilfe - Startseite"
        '
        'b_wbback
        '
        Me.b_wbback.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.b_wbback.Image = CType(resources.GetObject("b_wbback.Image"), System.Drawing.Image)
        Me.b_wbback.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.b_wbback.Name = "b_wbback"
        Me.b_wbback.Size = New System.Drawing.Size(28, 28)
        Me.b_wbback.Text = "Seite zurück"
        '
        'b_wbfor
        '
        Me.b_wbfor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.b_wbfor.Image = CType(resources.GetObject("b_wbfor.Image"), System.Drawing.Image)
        Me.b_wbfor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.b_wbfor.Name = "b_wbfor"
        Me.b_wbfor.Size = New System.Drawing.Size(28, 28)
        Me.b_wbfor.Text = "Seite vor"
        '
        'b_refresh
        '
        Me.b_refresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.b_refresh.Image = CType(resources.GetObject("b_refresh.Image"), System.Drawing.Image)
        Me.b_refresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.b_refresh.Name = "b_refresh"
        Me.b_refresh.Size = New System.Drawing.Size(28, 28)
        Me.b_refresh.Text = "Seite aktualisieren"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'b_print
        '
        Me.b_print.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.b_print.Image = CType(resources.GetObject("b_print.Image"), System.Drawing.Image)
        Me.b_print.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.b_print.Name = "b_print"
        Me.b_print.Size = New System.Drawing.Size(28, 28)
        Me.b_print.Text = "ToolStripButton1"
        Me.b_print.ToolTipText = "Drucken"
        '
        'b_preview
        '
        Me.b_preview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.b_preview.Image = CType(resources.GetObject("b_preview.Image"), System.Drawing.Image)
        Me.b_preview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.b_preview.Name = "b_preview"
        Me.b_preview.Size = New System.Drawing.Size(28, 28)
        Me.b_preview.Text = "ToolStripButton2"
        Me.b_preview.ToolTipText = "Druckvorschau"
        '
        'wb
        '
        Me.wb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wb.Location = New System.Drawing.Point(0, 31)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.Size = New System.Drawing.Size(873, 598)
        Me.wb.TabIndex = 9
        '
        'help
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(873, 629)
        Me.Controls.Add(Me.wb)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "help"
        Me.Text = "EasyCDBase - Hilfe"
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents b_helpstart As System.Windows.Forms.ToolStripButton
    Friend WithEvents b_wbback As System.Windows.Forms.ToolStripButton
    Friend WithEvents b_wbfor As System.Windows.Forms.ToolStripButton
    Friend WithEvents b_refresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents b_print As System.Windows.Forms.ToolStripButton
    Friend WithEvents b_preview As System.Windows.Forms.ToolStripButton
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
End Class
