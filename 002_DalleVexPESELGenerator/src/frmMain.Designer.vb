Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents stbMain As System.Windows.Forms.StatusBar
    Friend WithEvents lstPESEL As System.Windows.Forms.ListBox
    Friend WithEvents butGenerate As System.Windows.Forms.Button
    Friend WithEvents dtDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents rdoDowoly As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDzien As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOkres As System.Windows.Forms.RadioButton
    Friend WithEvents dtDo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtOd As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboSex As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents numCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDo As System.Windows.Forms.Label
    Friend WithEvents lblOd As System.Windows.Forms.Label

    Private components As System.ComponentModel.IContainer
    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer. 
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblDo = New System.Windows.Forms.Label
        Me.dtOd = New System.Windows.Forms.DateTimePicker
        Me.dtDo = New System.Windows.Forms.DateTimePicker
        Me.lblOd = New System.Windows.Forms.Label
        Me.rdoOkres = New System.Windows.Forms.RadioButton
        Me.rdoDzien = New System.Windows.Forms.RadioButton
        Me.rdoDowoly = New System.Windows.Forms.RadioButton
        Me.dtDate = New System.Windows.Forms.DateTimePicker
        Me.butGenerate = New System.Windows.Forms.Button
        Me.stbMain = New System.Windows.Forms.StatusBar
        Me.lstPESEL = New System.Windows.Forms.ListBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cboSex = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.numCount = New System.Windows.Forms.NumericUpDown
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(248, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Generator numerów PESEL"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lblDo)
        Me.GroupBox1.Controls.Add(Me.dtOd)
        Me.GroupBox1.Controls.Add(Me.dtDo)
        Me.GroupBox1.Controls.Add(Me.lblOd)
        Me.GroupBox1.Controls.Add(Me.rdoOkres)
        Me.GroupBox1.Controls.Add(Me.rdoDzien)
        Me.GroupBox1.Controls.Add(Me.rdoDowoly)
        Me.GroupBox1.Controls.Add(Me.dtDate)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(248, 120)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Data urodzenia"
        '
        'lblDo
        '
        Me.lblDo.Enabled = False
        Me.lblDo.Location = New System.Drawing.Point(80, 88)
        Me.lblDo.Name = "lblDo"
        Me.lblDo.Size = New System.Drawing.Size(24, 16)
        Me.lblDo.TabIndex = 14
        Me.lblDo.Text = "do:"
        '
        'dtOd
        '
        Me.dtOd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtOd.Enabled = False
        Me.dtOd.Location = New System.Drawing.Point(112, 64)
        Me.dtOd.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtOd.Name = "dtOd"
        Me.dtOd.Size = New System.Drawing.Size(128, 20)
        Me.dtOd.TabIndex = 13
        '
        'dtDo
        '
        Me.dtDo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtDo.Enabled = False
        Me.dtDo.Location = New System.Drawing.Point(112, 88)
        Me.dtDo.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtDo.Name = "dtDo"
        Me.dtDo.Size = New System.Drawing.Size(128, 20)
        Me.dtDo.TabIndex = 12
        '
        'lblOd
        '
        Me.lblOd.Enabled = False
        Me.lblOd.Location = New System.Drawing.Point(80, 64)
        Me.lblOd.Name = "lblOd"
        Me.lblOd.Size = New System.Drawing.Size(24, 16)
        Me.lblOd.TabIndex = 11
        Me.lblOd.Text = "od:"
        '
        'rdoOkres
        '
        Me.rdoOkres.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoOkres.Location = New System.Drawing.Point(8, 64)
        Me.rdoOkres.Name = "rdoOkres"
        Me.rdoOkres.Size = New System.Drawing.Size(64, 16)
        Me.rdoOkres.TabIndex = 10
        Me.rdoOkres.Text = "Okres"
        '
        'rdoDzien
        '
        Me.rdoDzien.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoDzien.Location = New System.Drawing.Point(8, 40)
        Me.rdoDzien.Name = "rdoDzien"
        Me.rdoDzien.Size = New System.Drawing.Size(104, 16)
        Me.rdoDzien.TabIndex = 9
        Me.rdoDzien.Text = "Wybrany dzień"
        '
        'rdoDowoly
        '
        Me.rdoDowoly.Checked = True
        Me.rdoDowoly.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoDowoly.Location = New System.Drawing.Point(8, 16)
        Me.rdoDowoly.Name = "rdoDowoly"
        Me.rdoDowoly.Size = New System.Drawing.Size(96, 16)
        Me.rdoDowoly.TabIndex = 8
        Me.rdoDowoly.TabStop = True
        Me.rdoDowoly.Text = "Dowolna"
        '
        'dtDate
        '
        Me.dtDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtDate.Enabled = False
        Me.dtDate.Location = New System.Drawing.Point(112, 40)
        Me.dtDate.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtDate.Name = "dtDate"
        Me.dtDate.Size = New System.Drawing.Size(128, 20)
        Me.dtDate.TabIndex = 1
        '
        'butGenerate
        '
        Me.butGenerate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butGenerate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butGenerate.Location = New System.Drawing.Point(8, 248)
        Me.butGenerate.Name = "butGenerate"
        Me.butGenerate.Size = New System.Drawing.Size(248, 24)
        Me.butGenerate.TabIndex = 20
        Me.butGenerate.Text = "Generuj numery!"
        '
        'stbMain
        '
        Me.stbMain.Location = New System.Drawing.Point(0, 418)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(266, 22)
        Me.stbMain.TabIndex = 9
        Me.stbMain.Text = "Gotowy"
        '
        'lstPESEL
        '
        Me.lstPESEL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstPESEL.Location = New System.Drawing.Point(8, 280)
        Me.lstPESEL.Name = "lstPESEL"
        Me.lstPESEL.Size = New System.Drawing.Size(248, 134)
        Me.lstPESEL.TabIndex = 30
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboSex)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.numCount)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(8, 160)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(248, 80)
        Me.GroupBox2.TabIndex = 31
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dodatkowe opcje"
        '
        'cboSex
        '
        Me.cboSex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSex.Location = New System.Drawing.Point(112, 22)
        Me.cboSex.Name = "cboSex"
        Me.cboSex.Size = New System.Drawing.Size(128, 21)
        Me.cboSex.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Płeć"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Ilość numerów"
        '
        'numCount
        '
        Me.numCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numCount.Location = New System.Drawing.Point(112, 46)
        Me.numCount.Name = "numCount"
        Me.numCount.Size = New System.Drawing.Size(128, 20)
        Me.numCount.TabIndex = 9
        Me.numCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numCount.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'frmMain
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(266, 440)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lstPESEL)
        Me.Controls.Add(Me.stbMain)
        Me.Controls.Add(Me.butGenerate)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "Generator PESEL"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.numCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
