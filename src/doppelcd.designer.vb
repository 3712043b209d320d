<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class doppelcd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(doppelcd))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lb = New System.Windows.Forms.ListBox
        Me.b_suche = New System.Windows.Forms.Button
        Me.tb = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lb, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.b_suche, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tb, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(535, 516)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lb
        '
        Me.lb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lb.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb.FormattingEnabled = True
        Me.lb.IntegralHeight = False
        Me.lb.ItemHeight = 15
        Me.lb.Location = New System.Drawing.Point(5, 75)
        Me.lb.Margin = New System.Windows.Forms.Padding(5)
        Me.lb.Name = "lb"
        Me.lb.Size = New System.Drawing.Size(525, 436)
        Me.lb.Sorted = False
        Me.lb.TabIndex = 0
        '
        'b_suche
        '
        Me.b_suche.Dock = System.Windows.Forms.DockStyle.Fill
        Me.b_suche.Location = New System.Drawing.Point(5, 35)
        Me.b_suche.Margin = New System.Windows.Forms.Padding(5)
        Me.b_suche.Name = "b_suche"
        Me.b_suche.Size = New System.Drawing.Size(525, 30)
        Me.b_suche.TabIndex = 1
        Me.b_suche.Text = "Suchen"
        Me.b_suche.UseVisualStyleBackColor = True
        '
        'tb
        '
        Me.tb.Dock = System.Windows.Forms.DockStyle.Top
        Me.tb.Location = New System.Drawing.Point(5, 5)
        Me.tb.Margin = New System.Windows.Forms.Padding(5)
        Me.tb.Name = "tb"
        Me.tb.Size = New System.Drawing.Size(525, 20)
        Me.tb.TabIndex = 2
        '
        'doppelcd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(535, 516)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "doppelcd"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CD suchen"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lb As System.Windows.Forms.ListBox
    Friend WithEvents b_suche As System.Windows.Forms.Button
    Friend WithEvents tb As System.Windows.Forms.TextBox
End Class
