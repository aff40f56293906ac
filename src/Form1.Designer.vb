<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.CmdFile = New System.Windows.Forms.Button()
        Me.GridOne = New System.Windows.Forms.DataGridView()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.LabelFileName = New System.Windows.Forms.Label()
        Me.TableCount = New System.Windows.Forms.Label()
        Me.RecordCount = New System.Windows.Forms.Label()
        Me.CellProprties = New System.Windows.Forms.TextBox()
        Me.DlgFile = New System.Windows.Forms.OpenFileDialog()
        Me.BindSourceOne = New System.Windows.Forms.BindingSource(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        CType(Me.GridOne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindSourceOne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdFile
        '
        Me.CmdFile.Location = New System.Drawing.Point(190, 1)
        Me.CmdFile.Name = "CmdFile"
        Me.CmdFile.Size = New System.Drawing.Size(115, 28)
        Me.CmdFile.TabIndex = 0
        Me.CmdFile.Text = "Open SQLite DB"
        Me.CmdFile.UseVisualStyleBackColor = True
        '
        'GridOne
        '
        Me.GridOne.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridOne.Location = New System.Drawing.Point(3, 114)
        Me.GridOne.Name = "GridOne"
        Me.GridOne.Size = New System.Drawing.Size(700, 235)
        Me.GridOne.TabIndex = 1
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(3, 87)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(303, 21)
        Me.ComboBox1.TabIndex = 2
        '
        'LabelFileName
        '
        Me.LabelFileName.AutoSize = True
        Me.LabelFileName.Location = New System.Drawing.Point(0, 71)
        Me.LabelFileName.Name = "LabelFileName"
        Me.LabelFileName.Size = New System.Drawing.Size(77, 13)
        Me.LabelFileName.TabIndex = 3
        Me.LabelFileName.Text = "LabelFileName"
        '
        'TableCount
        '
        Me.TableCount.AutoSize = True
        Me.TableCount.Location = New System.Drawing.Point(354, 90)
        Me.TableCount.Name = "TableCount"
        Me.TableCount.Size = New System.Drawing.Size(62, 13)
        Me.TableCount.TabIndex = 4
        Me.TableCount.Text = "TableCount"
        '
        'RecordCount
        '
        Me.RecordCount.AutoSize = True
        Me.RecordCount.Location = New System.Drawing.Point(490, 90)
        Me.RecordCount.Name = "RecordCount"
        Me.RecordCount.Size = New System.Drawing.Size(70, 13)
        Me.RecordCount.TabIndex = 5
        Me.RecordCount.Text = "RecordCount"
        '
        'CellProprties
        '
        Me.CellProprties.Location = New System.Drawing.Point(3, 114)
        Me.CellProprties.Multiline = True
        Me.CellProprties.Name = "CellProprties"
        Me.CellProprties.Size = New System.Drawing.Size(322, 223)
        Me.CellProprties.TabIndex = 6
        '
        'DlgFile
        '
        Me.DlgFile.FileName = "OpenFileDialog1"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(373, 114)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(330, 223)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(3, 1)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(181, 61)
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(704, 349)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.CellProprties)
        Me.Controls.Add(Me.RecordCount)
        Me.Controls.Add(Me.TableCount)
        Me.Controls.Add(Me.LabelFileName)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.GridOne)
        Me.Controls.Add(Me.CmdFile)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.GridOne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindSourceOne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdFile As System.Windows.Forms.Button
    Friend WithEvents GridOne As System.Windows.Forms.DataGridView
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelFileName As System.Windows.Forms.Label
    Friend WithEvents TableCount As System.Windows.Forms.Label
    Friend WithEvents RecordCount As System.Windows.Forms.Label
    Friend WithEvents CellProprties As System.Windows.Forms.TextBox
    Friend WithEvents DlgFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BindSourceOne As System.Windows.Forms.BindingSource
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
