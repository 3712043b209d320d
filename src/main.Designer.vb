<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_newdb = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_option = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.XMLExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_beenden = New System.Windows.Forms.ToolStripMenuItem()
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_help = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_about = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_lizenz = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.tv = New System.Windows.Forms.TreeView()
        Me.mainstrip = New System.Windows.Forms.ToolStrip()
        Me.ts_neu = New System.Windows.Forms.ToolStripButton()
        Me.ts_del = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ts_album = New System.Windows.Forms.ToolStripButton()
        Me.ts_dcd = New System.Windows.Forms.ToolStripButton()
        Me.ts_interpret = New System.Windows.Forms.ToolStripButton()
        Me.ts_filter = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ts_ans = New System.Windows.Forms.ToolStripButton()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lv_cd = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.t_bem = New System.Windows.Forms.TextBox()
        Me.t_ort = New System.Windows.Forms.TextBox()
        Me.t_stat = New System.Windows.Forms.ComboBox()
        Me.t_hin = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cdident = New System.Windows.Forms.Label()
        Me.lv_titel = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.secstrip = New System.Windows.Forms.ToolStrip()
        Me.ts_save = New System.Windows.Forms.ToolStripButton()
        Me.Savenewdb = New System.Windows.Forms.SaveFileDialog()
        Me.sbgw = New System.ComponentModel.BackgroundWorker()
        Me.MenuStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.mainstrip.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.secstrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.HilfeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1036, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_newdb, Me.m_option, Me.ToolStripSeparator2, Me.XMLExportToolStripMenuItem, Me.ToolStripSeparator4, Me.m_beenden})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'm_newdb
        '
        Me.m_newdb.Name = "m_newdb"
        Me.m_newdb.Size = New System.Drawing.Size(212, 22)
        Me.m_newdb.Text = "neue Datenbank erzeugen"
        '
        'm_option
        '
        Me.m_option.Name = "m_option"
        Me.m_option.Size = New System.Drawing.Size(212, 22)
        Me.m_option.Text = "Einstellungen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(209, 6)
        '
        'XMLExportToolStripMenuItem
        '
        Me.XMLExportToolStripMenuItem.Enabled = False
        Me.XMLExportToolStripMenuItem.Name = "XMLExportToolStripMenuItem"
        Me.XMLExportToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.XMLExportToolStripMenuItem.Text = "XML-Export"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(209, 6)
        '
        'm_beenden
        '
        Me.m_beenden.Name = "m_beenden"
        Me.m_beenden.Size = New System.Drawing.Size(212, 22)
        Me.m_beenden.Text = "beenden"
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_help, Me.m_about, Me.m_lizenz})
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        Me.HilfeToolStripMenuItem.Size = New System.Drawing.Size(24, 20)
        Me.HilfeToolStripMenuItem.Text = "?"
        '
        'm_help
        '
        Me.m_help.Name = "m_help"
        Me.m_help.Size = New System.Drawing.Size(170, 22)
        Me.m_help.Text = "Hilfe"
        '
        'm_about
        '
        Me.m_about.Name = "m_about"
        Me.m_about.Size = New System.Drawing.Size(170, 22)
        Me.m_about.Text = "über EasyCDBase"
        '
        'm_lizenz
        '
        Me.m_lizenz.Name = "m_lizenz"
        Me.m_lizenz.Size = New System.Drawing.Size(170, 22)
        Me.m_lizenz.Text = "Lizenz"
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.tv)
        Me.SplitContainer1.Panel1.Controls.Add(Me.mainstrip)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.secstrip)
        Me.SplitContainer1.Size = New System.Drawing.Size(1036, 737)
        Me.SplitContainer1.SplitterDistance = 427
        Me.SplitContainer1.SplitterWidth = 7
        Me.SplitContainer1.TabIndex = 2
        '
        'tv
        '
        Me.tv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tv.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tv.FullRowSelect = True
        Me.tv.Location = New System.Drawing.Point(0, 31)
        Me.tv.Name = "tv"
        Me.tv.Size = New System.Drawing.Size(427, 706)
        Me.tv.TabIndex = 1
        '
        'mainstrip
        '
        Me.mainstrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.mainstrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ts_neu, Me.ts_del, Me.ToolStripSeparator1, Me.ts_album, Me.ts_dcd, Me.ts_interpret, Me.ts_filter, Me.ToolStripSeparator3, Me.ToolStripLabel1, Me.ToolStripSeparator5, Me.ToolStripLabel2, Me.ts_ans})
        Me.mainstrip.Location = New System.Drawing.Point(0, 0)
        Me.mainstrip.Name = "mainstrip"
        Me.mainstrip.Size = New System.Drawing.Size(427, 31)
        Me.mainstrip.TabIndex = 0
        Me.mainstrip.Text = "ToolStrip1"
        '
        'ts_neu
        '
        Me.ts_neu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_neu.Image = CType(resources.GetObject("ts_neu.Image"), System.Drawing.Image)
        Me.ts_neu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_neu.Name = "ts_neu"
        Me.ts_neu.Size = New System.Drawing.Size(28, 28)
        Me.ts_neu.Text = "CD erfassen"
        '
        'ts_del
        '
        Me.ts_del.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_del.Image = CType(resources.GetObject("ts_del.Image"), System.Drawing.Image)
        Me.ts_del.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_del.Name = "ts_del"
        Me.ts_del.Size = New System.Drawing.Size(28, 28)
        Me.ts_del.Text = "CD entfernen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'ts_album
        '
        Me.ts_album.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_album.Image = CType(resources.GetObject("ts_album.Image"), System.Drawing.Image)
        Me.ts_album.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_album.Name = "ts_album"
        Me.ts_album.Size = New System.Drawing.Size(28, 28)
        Me.ts_album.Text = "sortieren nach Alben"
        '
        'ts_dcd
        '
        Me.ts_dcd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_dcd.Image = CType(resources.GetObject("ts_dcd.Image"), System.Drawing.Image)
        Me.ts_dcd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_dcd.Name = "ts_dcd"
        Me.ts_dcd.Size = New System.Drawing.Size(28, 28)
        Me.ts_dcd.Text = "nur Doppel-CD's anzeigen"
        '
        'ts_interpret
        '
        Me.ts_interpret.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_interpret.Image = CType(resources.GetObject("ts_interpret.Image"), System.Drawing.Image)
        Me.ts_interpret.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_interpret.Name = "ts_interpret"
        Me.ts_interpret.Size = New System.Drawing.Size(28, 28)
        Me.ts_interpret.Text = "nach Interpreten sortiert anzeigen"
        '
        'ts_filter
        '
        Me.ts_filter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_filter.Image = CType(resources.GetObject("ts_filter.Image"), System.Drawing.Image)
        Me.ts_filter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_filter.Name = "ts_filter"
        Me.ts_filter.Size = New System.Drawing.Size(28, 28)
        Me.ts_filter.Text = "Datenbank durchsuchen"
        Me.ts_filter.ToolTipText = "Datenbank durchsuchen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(55, 28)
        Me.ToolStripLabel1.Text = "                "
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(46, 28)
        Me.ToolStripLabel2.Text = "Ansicht:"
        '
        'ts_ans
        '
        Me.ts_ans.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_ans.Enabled = False
        Me.ts_ans.Image = CType(resources.GetObject("ts_ans.Image"), System.Drawing.Image)
        Me.ts_ans.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_ans.Name = "ts_ans"
        Me.ts_ans.Size = New System.Drawing.Size(28, 28)
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 31)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.TableLayoutPanel1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.lv_titel)
        Me.SplitContainer2.Size = New System.Drawing.Size(602, 706)
        Me.SplitContainer2.SplitterDistance = 254
        Me.SplitContainer2.SplitterWidth = 7
        Me.SplitContainer2.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lv_cd, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 142.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(602, 254)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lv_cd
        '
        Me.lv_cd.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.lv_cd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv_cd.Location = New System.Drawing.Point(3, 3)
        Me.lv_cd.Name = "lv_cd"
        Me.lv_cd.Size = New System.Drawing.Size(596, 106)
        Me.lv_cd.TabIndex = 0
        Me.lv_cd.UseCompatibleStateImageBehavior = False
        Me.lv_cd.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Tag"
        Me.ColumnHeader5.Width = 80
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Wert"
        Me.ColumnHeader6.Width = 201
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Tag"
        Me.ColumnHeader7.Width = 86
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Wert"
        Me.ColumnHeader8.Width = 206
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.t_bem, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.t_ort, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.t_stat, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.t_hin, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.cdident, 1, 4)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 112)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(602, 142)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Location = New System.Drawing.Point(3, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 28)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Statushinweis"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Location = New System.Drawing.Point(3, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 28)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Status"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Location = New System.Drawing.Point(3, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 28)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Standort"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_bem
        '
        Me.t_bem.AllowDrop = True
        Me.t_bem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.t_bem.Location = New System.Drawing.Point(203, 3)
        Me.t_bem.Multiline = True
        Me.t_bem.Name = "t_bem"
        Me.t_bem.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.t_bem.Size = New System.Drawing.Size(396, 22)
        Me.t_bem.TabIndex = 0
        '
        't_ort
        '
        Me.t_ort.AcceptsReturn = True
        Me.t_ort.AllowDrop = True
        Me.t_ort.Dock = System.Windows.Forms.DockStyle.Fill
        Me.t_ort.Location = New System.Drawing.Point(203, 32)
        Me.t_ort.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.t_ort.Name = "t_ort"
        Me.t_ort.Size = New System.Drawing.Size(396, 20)
        Me.t_ort.TabIndex = 1
        '
        't_stat
        '
        Me.t_stat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.t_stat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.t_stat.FormattingEnabled = True
        Me.t_stat.Items.AddRange(New Object() {"", "verliehen", "verloren", "vernichtet", "verlegt", "defekt"})
        Me.t_stat.Location = New System.Drawing.Point(203, 59)
        Me.t_stat.Name = "t_stat"
        Me.t_stat.Size = New System.Drawing.Size(396, 21)
        Me.t_stat.TabIndex = 2
        '
        't_hin
        '
        Me.t_hin.AllowDrop = True
        Me.t_hin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.t_hin.Location = New System.Drawing.Point(203, 88)
        Me.t_hin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.t_hin.Name = "t_hin"
        Me.t_hin.Size = New System.Drawing.Size(396, 20)
        Me.t_hin.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 28)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Bemerkungen"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.IndianRed
        Me.Label5.Location = New System.Drawing.Point(129, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 30)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "CD-Ident"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cdident
        '
        Me.cdident.AutoSize = True
        Me.cdident.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cdident.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cdident.ForeColor = System.Drawing.Color.IndianRed
        Me.cdident.Location = New System.Drawing.Point(203, 112)
        Me.cdident.Name = "cdident"
        Me.cdident.Size = New System.Drawing.Size(396, 30)
        Me.cdident.TabIndex = 9
        Me.cdident.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lv_titel
        '
        Me.lv_titel.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lv_titel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv_titel.FullRowSelect = True
        Me.lv_titel.Location = New System.Drawing.Point(0, 0)
        Me.lv_titel.Name = "lv_titel"
        Me.lv_titel.Size = New System.Drawing.Size(602, 445)
        Me.lv_titel.TabIndex = 0
        Me.lv_titel.UseCompatibleStateImageBehavior = False
        Me.lv_titel.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Titel-Nr."
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Titel"
        Me.ColumnHeader2.Width = 207
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Interpret"
        Me.ColumnHeader3.Width = 224
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Zeit"
        '
        'secstrip
        '
        Me.secstrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.secstrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ts_save})
        Me.secstrip.Location = New System.Drawing.Point(0, 0)
        Me.secstrip.Name = "secstrip"
        Me.secstrip.Size = New System.Drawing.Size(602, 31)
        Me.secstrip.TabIndex = 0
        Me.secstrip.Text = "ToolStrip2"
        '
        'ts_save
        '
        Me.ts_save.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts_save.Image = CType(resources.GetObject("ts_save.Image"), System.Drawing.Image)
        Me.ts_save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_save.Name = "ts_save"
        Me.ts_save.Size = New System.Drawing.Size(28, 28)
        Me.ts_save.Text = "Änderungen speichern"
        Me.ts_save.ToolTipText = "Änderungen der zusätzlichen Informationen speichern"
        '
        'Savenewdb
        '
        Me.Savenewdb.DefaultExt = "mdb"
        Me.Savenewdb.Filter = "Datenbanken|*.mdb"
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1036, 761)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "pos_main", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = My.MySettings.Default.pos_main
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "main"
        Me.Text = "EasyCDBase"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.mainstrip.ResumeLayout(False)
        Me.mainstrip.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.secstrip.ResumeLayout(False)
        Me.secstrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents tv As System.Windows.Forms.TreeView
    Friend WithEvents mainstrip As System.Windows.Forms.ToolStrip
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents secstrip As System.Windows.Forms.ToolStrip
    Friend WithEvents lv_titel As System.Windows.Forms.ListView
    Friend WithEvents ts_neu As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts_del As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ts_album As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts_save As System.Windows.Forms.ToolStripButton
    Friend WithEvents m_beenden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ts_interpret As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts_filter As System.Windows.Forms.ToolStripButton
    Friend WithEvents m_option As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents m_newdb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XMLExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ts_dcd As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lv_cd As System.Windows.Forms.ListView
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents t_bem As System.Windows.Forms.TextBox
    Friend WithEvents t_ort As System.Windows.Forms.TextBox
    Friend WithEvents t_stat As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents t_hin As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cdident As System.Windows.Forms.Label
    Friend WithEvents HilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m_about As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Savenewdb As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ts_ans As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents sbgw As System.ComponentModel.BackgroundWorker
    Friend WithEvents m_lizenz As System.Windows.Forms.ToolStripMenuItem
End Class
