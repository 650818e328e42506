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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Process1 = New System.Diagnostics.Process()
        Me.btnConvert = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.txtFile = New System.Windows.Forms.TextBox()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.rbUSA = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbJapan = New System.Windows.Forms.RadioButton()
        Me.rbEurope = New System.Windows.Forms.RadioButton()
        Me.rbAsia = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Process1
        '
        Me.Process1.StartInfo.Arguments = "mslug"
        Me.Process1.StartInfo.CreateNoWindow = True
        Me.Process1.StartInfo.Domain = ""
        Me.Process1.StartInfo.FileName = "convertneo.exe"
        Me.Process1.StartInfo.LoadUserProfile = False
        Me.Process1.StartInfo.Password = Nothing
        Me.Process1.StartInfo.StandardErrorEncoding = Nothing
        Me.Process1.StartInfo.StandardOutputEncoding = Nothing
        Me.Process1.StartInfo.UserName = ""
        Me.Process1.SynchronizingObject = Me
        '
        'btnConvert
        '
        Me.btnConvert.Location = New System.Drawing.Point(12, 118)
        Me.btnConvert.Name = "btnConvert"
        Me.btnConvert.Size = New System.Drawing.Size(78, 25)
        Me.btnConvert.TabIndex = 0
        Me.btnConvert.Text = "Convert"
        Me.btnConvert.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(13, 89)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(297, 23)
        Me.ProgressBar1.TabIndex = 1
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "zip"
        Me.OpenFileDialog1.Filter = "ZIP files|*.zip|All files|*.*"
        Me.OpenFileDialog1.InitialDirectory = "/"
        Me.OpenFileDialog1.Title = "Choose ROM..."
        '
        'txtFile
        '
        Me.txtFile.Location = New System.Drawing.Point(13, 12)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(259, 20)
        Me.txtFile.TabIndex = 2
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(278, 10)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(31, 23)
        Me.btnBrowse.TabIndex = 3
        Me.btnBrowse.Text = "..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'rbUSA
        '
        Me.rbUSA.AutoSize = True
        Me.rbUSA.Checked = True
        Me.rbUSA.Location = New System.Drawing.Point(6, 19)
        Me.rbUSA.Name = "rbUSA"
        Me.rbUSA.Size = New System.Drawing.Size(90, 17)
        Me.rbUSA.TabIndex = 4
        Me.rbUSA.TabStop = True
        Me.rbUSA.Text = "USA (Default)"
        Me.rbUSA.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbAsia)
        Me.GroupBox1.Controls.Add(Me.rbEurope)
        Me.GroupBox1.Controls.Add(Me.rbJapan)
        Me.GroupBox1.Controls.Add(Me.rbUSA)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 38)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(296, 45)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Region"
        '
        'rbJapan
        '
        Me.rbJapan.AutoSize = True
        Me.rbJapan.Location = New System.Drawing.Point(103, 19)
        Me.rbJapan.Name = "rbJapan"
        Me.rbJapan.Size = New System.Drawing.Size(54, 17)
        Me.rbJapan.TabIndex = 5
        Me.rbJapan.Text = "Japan"
        Me.rbJapan.UseVisualStyleBackColor = True
        '
        'rbEurope
        '
        Me.rbEurope.AutoSize = True
        Me.rbEurope.Location = New System.Drawing.Point(164, 19)
        Me.rbEurope.Name = "rbEurope"
        Me.rbEurope.Size = New System.Drawing.Size(59, 17)
        Me.rbEurope.TabIndex = 6
        Me.rbEurope.TabStop = True
        Me.rbEurope.Text = "Europe"
        Me.rbEurope.UseVisualStyleBackColor = True
        '
        'rbAsia
        '
        Me.rbAsia.AutoSize = True
        Me.rbAsia.Location = New System.Drawing.Point(229, 19)
        Me.rbAsia.Name = "rbAsia"
        Me.rbAsia.Size = New System.Drawing.Size(45, 17)
        Me.rbAsia.TabIndex = 7
        Me.rbAsia.TabStop = True
        Me.rbAsia.Text = "Asia"
        Me.rbAsia.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(321, 152)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.txtFile)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.btnConvert)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "ConvertNEO GUI"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Process1 As System.Diagnostics.Process
    Friend WithEvents btnConvert As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbUSA As System.Windows.Forms.RadioButton
    Friend WithEvents rbAsia As System.Windows.Forms.RadioButton
    Friend WithEvents rbEurope As System.Windows.Forms.RadioButton
    Friend WithEvents rbJapan As System.Windows.Forms.RadioButton

End Class
