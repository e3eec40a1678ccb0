<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBeatlesCD
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.txtKey = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.lblCount = New System.Windows.Forms.Label
        Me.txtAlbum = New System.Windows.Forms.TextBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.lblTitle = New System.Windows.Forms.Label
        Me.picAlbum = New System.Windows.Forms.PictureBox
        Me.lstSongs = New System.Windows.Forms.ListBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.picRingo = New System.Windows.Forms.PictureBox
        Me.picGeorge = New System.Windows.Forms.PictureBox
        Me.picPaul = New System.Windows.Forms.PictureBox
        Me.picJohn = New System.Windows.Forms.PictureBox
        Me.sfdAlbum = New System.Windows.Forms.SaveFileDialog
        Me.Panel1.SuspendLayout()
        CType(Me.picAlbum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRingo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGeorge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPaul, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJohn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Yellow
        Me.Panel1.Controls.Add(Me.btnClear)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Controls.Add(Me.txtKey)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.lblCount)
        Me.Panel1.Controls.Add(Me.txtAlbum)
        Me.Panel1.Controls.Add(Me.btnAdd)
        Me.Panel1.Controls.Add(Me.lblTitle)
        Me.Panel1.Controls.Add(Me.picAlbum)
        Me.Panel1.Controls.Add(Me.lstSongs)
        Me.Panel1.Location = New System.Drawing.Point(96, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(353, 346)
        Me.Panel1.TabIndex = 0
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(231, 301)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(103, 28)
        Me.btnClear.TabIndex = 10
        Me.btnClear.Text = "Clear"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(111, 299)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(53, 30)
        Me.btnOK.TabIndex = 9
        Me.btnOK.Text = "OK"
        '
        'txtKey
        '
        Me.txtKey.Location = New System.Drawing.Point(18, 300)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.Size = New System.Drawing.Size(85, 20)
        Me.txtKey.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 258)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(317, 39)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Search for songs with a certain word in the title by entering the word and clicki" & _
            "ng OK. "
        '
        'btnSave
        '
        Me.btnSave.Enabled = False
        Me.btnSave.Location = New System.Drawing.Point(229, 212)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(105, 31)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "Save"
        '
        'lblCount
        '
        Me.lblCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCount.Location = New System.Drawing.Point(229, 171)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(106, 31)
        Me.lblCount.TabIndex = 5
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAlbum
        '
        Me.txtAlbum.Location = New System.Drawing.Point(229, 19)
        Me.txtAlbum.Multiline = True
        Me.txtAlbum.Name = "txtAlbum"
        Me.txtAlbum.ReadOnly = True
        Me.txtAlbum.Size = New System.Drawing.Size(109, 138)
        Me.txtAlbum.TabIndex = 4
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(138, 169)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(85, 33)
        Me.btnAdd.TabIndex = 3
        Me.btnAdd.Text = "Add"
        '
        'lblTitle
        '
        Me.lblTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTitle.Location = New System.Drawing.Point(137, 110)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(86, 47)
        Me.lblTitle.TabIndex = 2
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picAlbum
        '
        Me.picAlbum.Location = New System.Drawing.Point(137, 19)
        Me.picAlbum.Name = "picAlbum"
        Me.picAlbum.Size = New System.Drawing.Size(86, 79)
        Me.picAlbum.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAlbum.TabIndex = 1
        Me.picAlbum.TabStop = False
        '
        'lstSongs
        '
        Me.lstSongs.FormattingEnabled = True
        Me.lstSongs.Location = New System.Drawing.Point(12, 19)
        Me.lstSongs.Name = "lstSongs"
        Me.lstSongs.Size = New System.Drawing.Size(119, 225)
        Me.lstSongs.TabIndex = 0
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 10
        '
        'picRingo
        '
        Me.picRingo.Image = Global.BeatlesCD.My.Resources.Resources.Ringo
        Me.picRingo.Location = New System.Drawing.Point(3, 448)
        Me.picRingo.Name = "picRingo"
        Me.picRingo.Size = New System.Drawing.Size(84, 74)
        Me.picRingo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRingo.TabIndex = 4
        Me.picRingo.TabStop = False
        '
        'picGeorge
        '
        Me.picGeorge.Image = Global.BeatlesCD.My.Resources.Resources.George
        Me.picGeorge.Location = New System.Drawing.Point(456, 440)
        Me.picGeorge.Name = "picGeorge"
        Me.picGeorge.Size = New System.Drawing.Size(84, 74)
        Me.picGeorge.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGeorge.TabIndex = 3
        Me.picGeorge.TabStop = False
        '
        'picPaul
        '
        Me.picPaul.Image = Global.BeatlesCD.My.Resources.Resources.Paul
        Me.picPaul.Location = New System.Drawing.Point(452, 0)
        Me.picPaul.Name = "picPaul"
        Me.picPaul.Size = New System.Drawing.Size(84, 74)
        Me.picPaul.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPaul.TabIndex = 2
        Me.picPaul.TabStop = False
        '
        'picJohn
        '
        Me.picJohn.Image = Global.BeatlesCD.My.Resources.Resources.John
        Me.picJohn.Location = New System.Drawing.Point(-1, 5)
        Me.picJohn.Name = "picJohn"
        Me.picJohn.Size = New System.Drawing.Size(84, 74)
        Me.picJohn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJohn.TabIndex = 1
        Me.picJohn.TabStop = False
        '
        'sfdAlbum
        '
        Me.sfdAlbum.DefaultExt = "txt"
        '
        'FrmBeatlesCD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Blue
        Me.ClientSize = New System.Drawing.Size(540, 522)
        Me.Controls.Add(Me.picRingo)
        Me.Controls.Add(Me.picGeorge)
        Me.Controls.Add(Me.picPaul)
        Me.Controls.Add(Me.picJohn)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmBeatlesCD"
        Me.Text = "Make your own Beatles Album"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picAlbum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRingo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGeorge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPaul, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJohn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents picRingo As System.Windows.Forms.PictureBox
    Friend WithEvents picGeorge As System.Windows.Forms.PictureBox
    Friend WithEvents picPaul As System.Windows.Forms.PictureBox
    Friend WithEvents picJohn As System.Windows.Forms.PictureBox
    Friend WithEvents lstSongs As System.Windows.Forms.ListBox
    Friend WithEvents picAlbum As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents txtAlbum As System.Windows.Forms.TextBox
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents sfdAlbum As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txtKey As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button

End Class
