<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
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
        Me.Table = New System.Windows.Forms.TableLayoutPanel
        Me.PCCB = New System.Windows.Forms.ComboBox
        Me.SCCB = New System.Windows.Forms.ComboBox
        Me.LCCB = New System.Windows.Forms.ComboBox
        Me.UCLabel = New System.Windows.Forms.Label
        Me.SCLabel = New System.Windows.Forms.Label
        Me.PCLabel = New System.Windows.Forms.Label
        Me.UCCB = New System.Windows.Forms.ComboBox
        Me.LCLabel = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TCCB = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TCLabel = New System.Windows.Forms.Label
        Me.ESCB = New System.Windows.Forms.CheckBox
        Me.Save = New System.Windows.Forms.Button
        Me.Cancel = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Table.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Table
        '
        Me.Table.AutoSize = True
        Me.Table.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Table.BackColor = System.Drawing.Color.Transparent
        Me.Table.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.Table.ColumnCount = 3
        Me.Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.Table.Controls.Add(Me.PCCB, 2, 2)
        Me.Table.Controls.Add(Me.SCCB, 2, 3)
        Me.Table.Controls.Add(Me.LCCB, 2, 1)
        Me.Table.Controls.Add(Me.UCLabel, 0, 0)
        Me.Table.Controls.Add(Me.SCLabel, 0, 3)
        Me.Table.Controls.Add(Me.PCLabel, 0, 2)
        Me.Table.Controls.Add(Me.UCCB, 2, 0)
        Me.Table.Controls.Add(Me.LCLabel, 0, 1)
        Me.Table.Controls.Add(Me.Label1, 1, 0)
        Me.Table.Controls.Add(Me.Label3, 1, 2)
        Me.Table.Controls.Add(Me.Label7, 1, 4)
        Me.Table.Controls.Add(Me.TCCB, 2, 4)
        Me.Table.Controls.Add(Me.Label2, 1, 3)
        Me.Table.Controls.Add(Me.Label4, 1, 1)
        Me.Table.Controls.Add(Me.TCLabel, 0, 4)
        Me.Table.Enabled = False
        Me.Table.Location = New System.Drawing.Point(12, 51)
        Me.Table.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Table.Name = "Table"
        Me.Table.RowCount = 5
        Me.Table.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.Table.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.Table.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.Table.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.Table.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.Table.Size = New System.Drawing.Size(208, 166)
        Me.Table.TabIndex = 0
        '
        'PCCB
        '
        Me.PCCB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PCCB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PCCB.DropDownHeight = 70
        Me.PCCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PCCB.FormattingEnabled = True
        Me.PCCB.IntegralHeight = False
        Me.PCCB.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.PCCB.Location = New System.Drawing.Point(170, 71)
        Me.PCCB.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PCCB.MaxDropDownItems = 5
        Me.PCCB.Name = "PCCB"
        Me.PCCB.Size = New System.Drawing.Size(34, 24)
        Me.PCCB.Sorted = True
        Me.PCCB.TabIndex = 3
        '
        'SCCB
        '
        Me.SCCB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SCCB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SCCB.DropDownHeight = 70
        Me.SCCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SCCB.FormattingEnabled = True
        Me.SCCB.IntegralHeight = False
        Me.SCCB.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.SCCB.Location = New System.Drawing.Point(170, 104)
        Me.SCCB.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SCCB.MaxDropDownItems = 5
        Me.SCCB.Name = "SCCB"
        Me.SCCB.Size = New System.Drawing.Size(34, 24)
        Me.SCCB.Sorted = True
        Me.SCCB.TabIndex = 4
        '
        'LCCB
        '
        Me.LCCB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LCCB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LCCB.DropDownHeight = 70
        Me.LCCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LCCB.FormattingEnabled = True
        Me.LCCB.IntegralHeight = False
        Me.LCCB.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.LCCB.Location = New System.Drawing.Point(170, 38)
        Me.LCCB.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LCCB.MaxDropDownItems = 5
        Me.LCCB.Name = "LCCB"
        Me.LCCB.Size = New System.Drawing.Size(34, 24)
        Me.LCCB.Sorted = True
        Me.LCCB.TabIndex = 2
        '
        'UCLabel
        '
        Me.UCLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UCLabel.AutoSize = True
        Me.UCLabel.BackColor = System.Drawing.Color.Transparent
        Me.UCLabel.Location = New System.Drawing.Point(4, 1)
        Me.UCLabel.Name = "UCLabel"
        Me.UCLabel.Size = New System.Drawing.Size(80, 32)
        Me.UCLabel.TabIndex = 0
        Me.UCLabel.Text = "UPPER CASE"
        Me.UCLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SCLabel
        '
        Me.SCLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SCLabel.AutoSize = True
        Me.SCLabel.BackColor = System.Drawing.Color.Transparent
        Me.SCLabel.Location = New System.Drawing.Point(4, 100)
        Me.SCLabel.Name = "SCLabel"
        Me.SCLabel.Size = New System.Drawing.Size(80, 32)
        Me.SCLabel.TabIndex = 3
        Me.SCLabel.Text = "Sentence case"
        Me.SCLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PCLabel
        '
        Me.PCLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PCLabel.AutoSize = True
        Me.PCLabel.BackColor = System.Drawing.Color.Transparent
        Me.PCLabel.Location = New System.Drawing.Point(4, 67)
        Me.PCLabel.Name = "PCLabel"
        Me.PCLabel.Size = New System.Drawing.Size(80, 32)
        Me.PCLabel.TabIndex = 2
        Me.PCLabel.Text = "Proper Case"
        Me.PCLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UCCB
        '
        Me.UCCB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UCCB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UCCB.DropDownHeight = 70
        Me.UCCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UCCB.FormattingEnabled = True
        Me.UCCB.IntegralHeight = False
        Me.UCCB.ItemHeight = 16
        Me.UCCB.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.UCCB.Location = New System.Drawing.Point(170, 5)
        Me.UCCB.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UCCB.MaxDropDownItems = 5
        Me.UCCB.Name = "UCCB"
        Me.UCCB.Size = New System.Drawing.Size(34, 24)
        Me.UCCB.Sorted = True
        Me.UCCB.TabIndex = 1
        '
        'LCLabel
        '
        Me.LCLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LCLabel.AutoSize = True
        Me.LCLabel.BackColor = System.Drawing.Color.Transparent
        Me.LCLabel.Location = New System.Drawing.Point(4, 34)
        Me.LCLabel.Name = "LCLabel"
        Me.LCLabel.Size = New System.Drawing.Size(80, 32)
        Me.LCLabel.TabIndex = 1
        Me.LCLabel.Text = "lower case"
        Me.LCLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(91, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 32)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Ctrl + Shift +"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(91, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 32)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Ctrl + Shift +"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(91, 133)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 32)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Ctrl + Shift +"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TCCB
        '
        Me.TCCB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TCCB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TCCB.DropDownHeight = 70
        Me.TCCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TCCB.FormattingEnabled = True
        Me.TCCB.IntegralHeight = False
        Me.TCCB.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.TCCB.Location = New System.Drawing.Point(170, 137)
        Me.TCCB.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TCCB.MaxDropDownItems = 5
        Me.TCCB.Name = "TCCB"
        Me.TCCB.Size = New System.Drawing.Size(34, 24)
        Me.TCCB.Sorted = True
        Me.TCCB.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(91, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 32)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Ctrl + Shift +"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(91, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 32)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Ctrl + Shift +"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TCLabel
        '
        Me.TCLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TCLabel.AutoSize = True
        Me.TCLabel.BackColor = System.Drawing.Color.Transparent
        Me.TCLabel.Location = New System.Drawing.Point(4, 133)
        Me.TCLabel.Name = "TCLabel"
        Me.TCLabel.Size = New System.Drawing.Size(80, 32)
        Me.TCLabel.TabIndex = 9
        Me.TCLabel.Text = "tOgGlE cAsE"
        Me.TCLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ESCB
        '
        Me.ESCB.AutoSize = True
        Me.ESCB.BackColor = System.Drawing.Color.Transparent
        Me.ESCB.Location = New System.Drawing.Point(12, 13)
        Me.ESCB.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ESCB.Name = "ESCB"
        Me.ESCB.Size = New System.Drawing.Size(111, 20)
        Me.ESCB.TabIndex = 0
        Me.ESCB.Text = "Enable Shortcuts"
        Me.ESCB.UseVisualStyleBackColor = False
        '
        'Save
        '
        Me.Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Save.Location = New System.Drawing.Point(3, 4)
        Me.Save.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Save.Name = "Save"
        Me.Save.Size = New System.Drawing.Size(98, 26)
        Me.Save.TabIndex = 6
        Me.Save.Text = "Save"
        Me.Save.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(107, 4)
        Me.Cancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(98, 26)
        Me.Cancel.TabIndex = 7
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(15, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(131, 16)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Customize Shortcut Keys"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Save, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 218)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(208, 34)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.Change_Case_Excel_Add_In.My.Resources.Resources.Logos
        Me.PictureBox1.Location = New System.Drawing.Point(178, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(34, 39)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'Settings
        '
        Me.AcceptButton = Me.Save
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(228, 256)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ESCB)
        Me.Controls.Add(Me.Table)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.TopMost = True
        Me.Table.ResumeLayout(False)
        Me.Table.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Table As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UCLabel As System.Windows.Forms.Label
    Friend WithEvents SCLabel As System.Windows.Forms.Label
    Friend WithEvents PCLabel As System.Windows.Forms.Label
    Friend WithEvents LCLabel As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents UCCB As System.Windows.Forms.ComboBox
    Friend WithEvents PCCB As System.Windows.Forms.ComboBox
    Friend WithEvents SCCB As System.Windows.Forms.ComboBox
    Friend WithEvents LCCB As System.Windows.Forms.ComboBox
    Friend WithEvents ESCB As System.Windows.Forms.CheckBox
    Friend WithEvents Save As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TCLabel As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TCCB As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
