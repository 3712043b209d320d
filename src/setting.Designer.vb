<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class setting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(setting))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.b_db = New System.Windows.Forms.Button
        Me.tb_db = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cb_sampler = New System.Windows.Forms.CheckBox
        Me.Opendb = New System.Windows.Forms.OpenFileDialog
        Me.b_ok = New System.Windows.Forms.Button
        Me.b_abbr = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.tb_helpurl = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.b_db)
        Me.GroupBox1.Controls.Add(Me.tb_db)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(418, 50)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datenbank"
        '
        'b_db
        '
        Me.b_db.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_db.Location = New System.Drawing.Point(246, 17)
        Me.b_db.Name = "b_db"
        Me.b_db.Size = New System.Drawing.Size(155, 20)
        Me.b_db.TabIndex = 1
        Me.b_db.Text = "auswählen"
        Me.b_db.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.b_db.UseVisualStyleBackColor = False
        '
        'tb_db
        '
        Me.tb_db.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb_db.Location = New System.Drawing.Point(16, 17)
        Me.tb_db.Name = "tb_db"
        Me.tb_db.Size = New System.Drawing.Size(224, 20)
        Me.tb_db.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.cb_sampler)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 68)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(418, 50)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ansicht"
        '
        'cb_sampler
        '
        Me.cb_sampler.AutoSize = True
        Me.cb_sampler.Location = New System.Drawing.Point(16, 19)
        Me.cb_sampler.Name = "cb_sampler"
        Me.cb_sampler.Size = New System.Drawing.Size(266, 17)
        Me.cb_sampler.TabIndex = 0
        Me.cb_sampler.Text = "Sampler detailiert in der Interpetenansicht anzeigen"
        Me.cb_sampler.UseVisualStyleBackColor = True
        '
        'Opendb
        '
        Me.Opendb.Filter = "Datenbanken|*.mdb|alle Dateien|*.*"
        '
        'b_ok
        '
        Me.b_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_ok.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.b_ok.Location = New System.Drawing.Point(320, 190)
        Me.b_ok.Name = "b_ok"
        Me.b_ok.Size = New System.Drawing.Size(110, 35)
        Me.b_ok.TabIndex = 2
        Me.b_ok.Text = "OK"
        Me.b_ok.UseVisualStyleBackColor = True
        '
        'b_abbr
        '
        Me.b_abbr.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_abbr.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.b_abbr.Location = New System.Drawing.Point(204, 190)
        Me.b_abbr.Name = "b_abbr"
        Me.b_abbr.Size = New System.Drawing.Size(110, 35)
        Me.b_abbr.TabIndex = 3
        Me.b_abbr.Text = "Abbrechen"
        Me.b_abbr.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.tb_helpurl)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 126)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(421, 50)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Hilfe - URL"
        '
        'tb_helpurl
        '
        Me.tb_helpurl.Location = New System.Drawing.Point(16, 19)
        Me.tb_helpurl.Name = "tb_helpurl"
        Me.tb_helpurl.Size = New System.Drawing.Size(385, 20)
        Me.tb_helpurl.TabIndex = 0
        '
        'setting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.b_abbr
        Me.ClientSize = New System.Drawing.Size(442, 237)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.b_abbr)
        Me.Controls.Add(Me.b_ok)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", Global.EasyCDBase.My.MySettings.Default, "pos_setting", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = Global.EasyCDBase.My.MySettings.Default.pos_setting
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(450, 220)
        Me.Name = "setting"
        Me.ShowInTaskbar = False
        Me.Text = "EasyCDBase - Einstellungen"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_db As System.Windows.Forms.TextBox
    Friend WithEvents b_db As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cb_sampler As System.Windows.Forms.CheckBox
    Friend WithEvents Opendb As System.Windows.Forms.OpenFileDialog
    Friend WithEvents b_ok As System.Windows.Forms.Button
    Friend WithEvents b_abbr As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_helpurl As System.Windows.Forms.TextBox
End Class
