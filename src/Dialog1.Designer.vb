<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog1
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBox160 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown160 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox80 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown80 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox60 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown60 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox40 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown40 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown30 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown20 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxGeneral = New System.Windows.Forms.CheckBox()
        Me.NumericUpDownGeneral = New System.Windows.Forms.NumericUpDown()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.NumericUpDown160, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(44, 352)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(100, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Antenna"
        '
        'CheckBox160
        '
        Me.CheckBox160.AutoSize = True
        Me.CheckBox160.Location = New System.Drawing.Point(12, 32)
        Me.CheckBox160.Name = "CheckBox160"
        Me.CheckBox160.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox160.TabIndex = 2
        Me.CheckBox160.Tag = "160"
        Me.CheckBox160.Text = "160 m"
        Me.CheckBox160.UseVisualStyleBackColor = True
        '
        'NumericUpDown160
        '
        Me.NumericUpDown160.Location = New System.Drawing.Point(100, 30)
        Me.NumericUpDown160.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDown160.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown160.Name = "NumericUpDown160"
        Me.NumericUpDown160.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown160.TabIndex = 3
        Me.NumericUpDown160.Tag = "A160"
        Me.NumericUpDown160.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBox80
        '
        Me.CheckBox80.AutoSize = True
        Me.CheckBox80.Location = New System.Drawing.Point(12, 58)
        Me.CheckBox80.Name = "CheckBox80"
        Me.CheckBox80.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox80.TabIndex = 4
        Me.CheckBox80.Tag = "80"
        Me.CheckBox80.Text = "80 m"
        Me.CheckBox80.UseVisualStyleBackColor = True
        '
        'NumericUpDown80
        '
        Me.NumericUpDown80.Location = New System.Drawing.Point(100, 56)
        Me.NumericUpDown80.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDown80.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown80.Name = "NumericUpDown80"
        Me.NumericUpDown80.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown80.TabIndex = 5
        Me.NumericUpDown80.Tag = "A80"
        Me.NumericUpDown80.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBox60
        '
        Me.CheckBox60.AutoSize = True
        Me.CheckBox60.Location = New System.Drawing.Point(12, 84)
        Me.CheckBox60.Name = "CheckBox60"
        Me.CheckBox60.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox60.TabIndex = 6
        Me.CheckBox60.Tag = "60"
        Me.CheckBox60.Text = "60 m"
        Me.CheckBox60.UseVisualStyleBackColor = True
        '
        'NumericUpDown60
        '
        Me.NumericUpDown60.Location = New System.Drawing.Point(100, 82)
        Me.NumericUpDown60.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDown60.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown60.Name = "NumericUpDown60"
        Me.NumericUpDown60.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown60.TabIndex = 7
        Me.NumericUpDown60.Tag = "A60"
        Me.NumericUpDown60.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBox40
        '
        Me.CheckBox40.AutoSize = True
        Me.CheckBox40.Location = New System.Drawing.Point(12, 110)
        Me.CheckBox40.Name = "CheckBox40"
        Me.CheckBox40.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox40.TabIndex = 8
        Me.CheckBox40.Tag = "40"
        Me.CheckBox40.Text = "40 m"
        Me.CheckBox40.UseVisualStyleBackColor = True
        '
        'NumericUpDown40
        '
        Me.NumericUpDown40.Location = New System.Drawing.Point(100, 108)
        Me.NumericUpDown40.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDown40.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown40.Name = "NumericUpDown40"
        Me.NumericUpDown40.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown40.TabIndex = 9
        Me.NumericUpDown40.Tag = "A40"
        Me.NumericUpDown40.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.Location = New System.Drawing.Point(12, 136)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox30.TabIndex = 10
        Me.CheckBox30.Tag = "30"
        Me.CheckBox30.Text = "30 m"
        Me.CheckBox30.UseVisualStyleBackColor = True
        '
        'NumericUpDown30
        '
        Me.NumericUpDown30.Location = New System.Drawing.Point(100, 134)
        Me.NumericUpDown30.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDown30.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown30.Name = "NumericUpDown30"
        Me.NumericUpDown30.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown30.TabIndex = 11
        Me.NumericUpDown30.Tag = "A30"
        Me.NumericUpDown30.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(12, 162)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox20.TabIndex = 12
        Me.CheckBox20.Tag = "20"
        Me.CheckBox20.Text = "20 m"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'NumericUpDown20
        '
        Me.NumericUpDown20.Location = New System.Drawing.Point(100, 160)
        Me.NumericUpDown20.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDown20.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown20.Name = "NumericUpDown20"
        Me.NumericUpDown20.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown20.TabIndex = 13
        Me.NumericUpDown20.Tag = "A20"
        Me.NumericUpDown20.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(12, 188)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox17.TabIndex = 14
        Me.CheckBox17.Tag = "17"
        Me.CheckBox17.Text = "17 m"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'NumericUpDown17
        '
        Me.NumericUpDown17.Location = New System.Drawing.Point(100, 186)
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDown17.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown17.TabIndex = 15
        Me.NumericUpDown17.Tag = "A17"
        Me.NumericUpDown17.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(12, 214)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox15.TabIndex = 16
        Me.CheckBox15.Tag = "15"
        Me.CheckBox15.Text = "15 m"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'NumericUpDown15
        '
        Me.NumericUpDown15.Location = New System.Drawing.Point(100, 212)
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDown15.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown15.TabIndex = 17
        Me.NumericUpDown15.Tag = "A15"
        Me.NumericUpDown15.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(12, 240)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox12.TabIndex = 18
        Me.CheckBox12.Tag = "12"
        Me.CheckBox12.Text = "12 m"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'NumericUpDown12
        '
        Me.NumericUpDown12.Location = New System.Drawing.Point(100, 238)
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDown12.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown12.TabIndex = 19
        Me.NumericUpDown12.Tag = "A12"
        Me.NumericUpDown12.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(12, 266)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox10.TabIndex = 20
        Me.CheckBox10.Tag = "10"
        Me.CheckBox10.Text = "10 m"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.Location = New System.Drawing.Point(100, 264)
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDown10.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown10.TabIndex = 21
        Me.NumericUpDown10.Tag = "A10"
        Me.NumericUpDown10.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(12, 292)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox6.TabIndex = 22
        Me.CheckBox6.Tag = "6"
        Me.CheckBox6.Text = "6 m"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Location = New System.Drawing.Point(100, 290)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDown6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown6.TabIndex = 23
        Me.NumericUpDown6.Tag = "A6"
        Me.NumericUpDown6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBoxGeneral
        '
        Me.CheckBoxGeneral.AutoSize = True
        Me.CheckBoxGeneral.Location = New System.Drawing.Point(12, 318)
        Me.CheckBoxGeneral.Name = "CheckBoxGeneral"
        Me.CheckBoxGeneral.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxGeneral.TabIndex = 24
        Me.CheckBoxGeneral.Tag = "GENE"
        Me.CheckBoxGeneral.Text = "General"
        Me.CheckBoxGeneral.UseVisualStyleBackColor = True
        '
        'NumericUpDownGeneral
        '
        Me.NumericUpDownGeneral.Location = New System.Drawing.Point(100, 316)
        Me.NumericUpDownGeneral.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDownGeneral.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownGeneral.Name = "NumericUpDownGeneral"
        Me.NumericUpDownGeneral.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDownGeneral.TabIndex = 25
        Me.NumericUpDownGeneral.Tag = "A999"
        Me.NumericUpDownGeneral.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Dialog1
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(202, 393)
        Me.Controls.Add(Me.NumericUpDownGeneral)
        Me.Controls.Add(Me.CheckBoxGeneral)
        Me.Controls.Add(Me.NumericUpDown6)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.NumericUpDown10)
        Me.Controls.Add(Me.CheckBox10)
        Me.Controls.Add(Me.NumericUpDown12)
        Me.Controls.Add(Me.CheckBox12)
        Me.Controls.Add(Me.NumericUpDown15)
        Me.Controls.Add(Me.CheckBox15)
        Me.Controls.Add(Me.NumericUpDown17)
        Me.Controls.Add(Me.CheckBox17)
        Me.Controls.Add(Me.NumericUpDown20)
        Me.Controls.Add(Me.CheckBox20)
        Me.Controls.Add(Me.NumericUpDown30)
        Me.Controls.Add(Me.CheckBox30)
        Me.Controls.Add(Me.NumericUpDown40)
        Me.Controls.Add(Me.CheckBox40)
        Me.Controls.Add(Me.NumericUpDown60)
        Me.Controls.Add(Me.CheckBox60)
        Me.Controls.Add(Me.NumericUpDown80)
        Me.Controls.Add(Me.CheckBox80)
        Me.Controls.Add(Me.NumericUpDown160)
        Me.Controls.Add(Me.CheckBox160)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.NumericUpDown160, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox160 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown160 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox80 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown80 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox60 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown60 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox40 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown40 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown20 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxGeneral As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownGeneral As System.Windows.Forms.NumericUpDown
End Class
