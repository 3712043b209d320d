<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class filtercd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(filtercd))
        Me.rb_titel = New System.Windows.Forms.RadioButton
        Me.rb_standort = New System.Windows.Forms.RadioButton
        Me.rb_status = New System.Windows.Forms.RadioButton
        Me.rb_interpret = New System.Windows.Forms.RadioButton
        Me.rb_album = New System.Windows.Forms.RadioButton
        Me.t_status = New System.Windows.Forms.ComboBox
        Me.t_titel = New System.Windows.Forms.TextBox
        Me.t_standort = New System.Windows.Forms.TextBox
        Me.t_interpret = New System.Windows.Forms.TextBox
        Me.t_album = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cb_match = New System.Windows.Forms.CheckBox
        Me.b_suche = New System.Windows.Forms.Button
        Me.t_bem = New System.Windows.Forms.TextBox
        Me.rb_bem = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'rb_titel
        '
        Me.rb_titel.AutoSize = True
        Me.rb_titel.Checked = True
        Me.rb_titel.Location = New System.Drawing.Point(19, 25)
        Me.rb_titel.Name = "rb_titel"
        Me.rb_titel.Size = New System.Drawing.Size(45, 17)
        Me.rb_titel.TabIndex = 0
        Me.rb_titel.TabStop = True
        Me.rb_titel.Text = "Titel"
        Me.rb_titel.UseVisualStyleBackColor = True
        '
        'rb_standort
        '
        Me.rb_standort.AutoSize = True
        Me.rb_standort.Location = New System.Drawing.Point(19, 117)
        Me.rb_standort.Name = "rb_standort"
        Me.rb_standort.Size = New System.Drawing.Size(65, 17)
        Me.rb_standort.TabIndex = 1
        Me.rb_standort.Text = "Standort"
        Me.rb_standort.UseVisualStyleBackColor = True
        '
        'rb_status
        '
        Me.rb_status.AutoSize = True
        Me.rb_status.Location = New System.Drawing.Point(19, 94)
        Me.rb_status.Name = "rb_status"
        Me.rb_status.Size = New System.Drawing.Size(55, 17)
        Me.rb_status.TabIndex = 2
        Me.rb_status.Text = "Status"
        Me.rb_status.UseVisualStyleBackColor = True
        '
        'rb_interpret
        '
        Me.rb_interpret.AutoSize = True
        Me.rb_interpret.Location = New System.Drawing.Point(19, 71)
        Me.rb_interpret.Name = "rb_interpret"
        Me.rb_interpret.Size = New System.Drawing.Size(64, 17)
        Me.rb_interpret.TabIndex = 3
        Me.rb_interpret.Text = "Interpret"
        Me.rb_interpret.UseVisualStyleBackColor = True
        '
        'rb_album
        '
        Me.rb_album.AutoSize = True
        Me.rb_album.Location = New System.Drawing.Point(19, 48)
        Me.rb_album.Name = "rb_album"
        Me.rb_album.Size = New System.Drawing.Size(54, 17)
        Me.rb_album.TabIndex = 4
        Me.rb_album.Text = "Album"
        Me.rb_album.UseVisualStyleBackColor = True
        '
        't_status
        '
        Me.t_status.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.t_status.FormattingEnabled = True
        Me.t_status.Items.AddRange(New Object() {"", "verliehen", "verloren", "vernichtet", "verlegt", "defekt"})
        Me.t_status.Location = New System.Drawing.Point(103, 93)
        Me.t_status.Name = "t_status"
        Me.t_status.Size = New System.Drawing.Size(333, 21)
        Me.t_status.TabIndex = 5
        '
        't_titel
        '
        Me.t_titel.AccessibleDescription = ""
        Me.t_titel.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.t_titel.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.t_titel.Location = New System.Drawing.Point(103, 24)
        Me.t_titel.Name = "t_titel"
        Me.t_titel.Size = New System.Drawing.Size(333, 20)
        Me.t_titel.TabIndex = 6
        '
        't_standort
        '
        Me.t_standort.Location = New System.Drawing.Point(103, 116)
        Me.t_standort.Name = "t_standort"
        Me.t_standort.Size = New System.Drawing.Size(333, 20)
        Me.t_standort.TabIndex = 7
        '
        't_interpret
        '
        Me.t_interpret.Location = New System.Drawing.Point(103, 70)
        Me.t_interpret.Name = "t_interpret"
        Me.t_interpret.Size = New System.Drawing.Size(333, 20)
        Me.t_interpret.TabIndex = 8
        '
        't_album
        '
        Me.t_album.Location = New System.Drawing.Point(103, 47)
        Me.t_album.Name = "t_album"
        Me.t_album.Size = New System.Drawing.Size(333, 20)
        Me.t_album.TabIndex = 9
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rb_bem)
        Me.GroupBox1.Controls.Add(Me.t_bem)
        Me.GroupBox1.Controls.Add(Me.t_album)
        Me.GroupBox1.Controls.Add(Me.rb_titel)
        Me.GroupBox1.Controls.Add(Me.t_interpret)
        Me.GroupBox1.Controls.Add(Me.rb_standort)
        Me.GroupBox1.Controls.Add(Me.t_standort)
        Me.GroupBox1.Controls.Add(Me.rb_status)
        Me.GroupBox1.Controls.Add(Me.t_titel)
        Me.GroupBox1.Controls.Add(Me.rb_interpret)
        Me.GroupBox1.Controls.Add(Me.t_status)
        Me.GroupBox1.Controls.Add(Me.rb_album)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(460, 170)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Suchbegriff"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cb_match)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 188)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(459, 48)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Optionen"
        '
        'cb_match
        '
        Me.cb_match.AutoSize = True
        Me.cb_match.Checked = My.MySettings.Default.opt_exaktesuche
        Me.cb_match.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "opt_exaktesuche", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cb_match.Location = New System.Drawing.Point(19, 19)
        Me.cb_match.Name = "cb_match"
        Me.cb_match.Size = New System.Drawing.Size(92, 17)
        Me.cb_match.TabIndex = 0
        Me.cb_match.Text = "exakte Suche"
        Me.cb_match.UseVisualStyleBackColor = True
        '
        'b_suche
        '
        Me.b_suche.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.b_suche.Location = New System.Drawing.Point(369, 242)
        Me.b_suche.Name = "b_suche"
        Me.b_suche.Size = New System.Drawing.Size(103, 23)
        Me.b_suche.TabIndex = 12
        Me.b_suche.Text = "Suchen"
        Me.b_suche.UseVisualStyleBackColor = True
        '
        't_bem
        '
        Me.t_bem.Location = New System.Drawing.Point(103, 142)
        Me.t_bem.Name = "t_bem"
        Me.t_bem.Size = New System.Drawing.Size(333, 20)
        Me.t_bem.TabIndex = 10
        '
        'rb_bem
        '
        Me.rb_bem.AutoSize = True
        Me.rb_bem.Location = New System.Drawing.Point(19, 143)
        Me.rb_bem.Name = "rb_bem"
        Me.rb_bem.Size = New System.Drawing.Size(79, 17)
        Me.rb_bem.TabIndex = 11
        Me.rb_bem.Text = "Bemerkung"
        Me.rb_bem.UseVisualStyleBackColor = True
        '
        'filtercd
        '
        Me.AcceptButton = Me.b_suche
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(482, 277)
        Me.Controls.Add(Me.b_suche)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "pos_filter", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = My.MySettings.Default.pos_filter
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(490, 305)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(490, 305)
        Me.Name = "filtercd"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "EasyCDBase"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rb_titel As System.Windows.Forms.RadioButton
    Friend WithEvents rb_standort As System.Windows.Forms.RadioButton
    Friend WithEvents rb_status As System.Windows.Forms.RadioButton
    Friend WithEvents rb_interpret As System.Windows.Forms.RadioButton
    Friend WithEvents rb_album As System.Windows.Forms.RadioButton
    Friend WithEvents t_status As System.Windows.Forms.ComboBox
    Friend WithEvents t_titel As System.Windows.Forms.TextBox
    Friend WithEvents t_standort As System.Windows.Forms.TextBox
    Friend WithEvents t_interpret As System.Windows.Forms.TextBox
    Friend WithEvents t_album As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cb_match As System.Windows.Forms.CheckBox
    Friend WithEvents b_suche As System.Windows.Forms.Button
    Friend WithEvents rb_bem As System.Windows.Forms.RadioButton
    Friend WithEvents t_bem As System.Windows.Forms.TextBox
End Class
