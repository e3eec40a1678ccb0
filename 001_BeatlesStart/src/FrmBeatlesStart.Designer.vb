<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBeatlesStart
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lstSongs = New System.Windows.Forms.ListBox()
        Me.txtSearchString = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.lstAlbum = New System.Windows.Forms.ListBox()
        Me.btnAddToAlbum = New System.Windows.Forms.Button()
        Me.btnSaveAlbum = New System.Windows.Forms.Button()
        Me.sfdAlbum = New System.Windows.Forms.SaveFileDialog()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Yellow
        Me.Panel1.Controls.Add(Me.btnSaveAlbum)
        Me.Panel1.Controls.Add(Me.btnAddToAlbum)
        Me.Panel1.Controls.Add(Me.lstAlbum)
        Me.Panel1.Controls.Add(Me.btnSearch)
        Me.Panel1.Controls.Add(Me.txtSearchString)
        Me.Panel1.Controls.Add(Me.lstSongs)
        Me.Panel1.Location = New System.Drawing.Point(107, 96)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(459, 402)
        Me.Panel1.TabIndex = 0
        '
        'lstSongs
        '
        Me.lstSongs.FormattingEnabled = True
        Me.lstSongs.Location = New System.Drawing.Point(29, 31)
        Me.lstSongs.Name = "lstSongs"
        Me.lstSongs.Size = New System.Drawing.Size(153, 238)
        Me.lstSongs.TabIndex = 0
        '
        'txtSearchString
        '
        Me.txtSearchString.Location = New System.Drawing.Point(29, 318)
        Me.txtSearchString.Name = "txtSearchString"
        Me.txtSearchString.Size = New System.Drawing.Size(102, 20)
        Me.txtSearchString.TabIndex = 1
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(151, 318)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(31, 23)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "OK"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'lstAlbum
        '
        Me.lstAlbum.FormattingEnabled = True
        Me.lstAlbum.Location = New System.Drawing.Point(296, 35)
        Me.lstAlbum.Name = "lstAlbum"
        Me.lstAlbum.Size = New System.Drawing.Size(121, 147)
        Me.lstAlbum.TabIndex = 3
        '
        'btnAddToAlbum
        '
        Me.btnAddToAlbum.Location = New System.Drawing.Point(207, 157)
        Me.btnAddToAlbum.Name = "btnAddToAlbum"
        Me.btnAddToAlbum.Size = New System.Drawing.Size(71, 29)
        Me.btnAddToAlbum.TabIndex = 4
        Me.btnAddToAlbum.Text = "Add"
        Me.btnAddToAlbum.UseVisualStyleBackColor = True
        '
        'btnSaveAlbum
        '
        Me.btnSaveAlbum.Enabled = False
        Me.btnSaveAlbum.Location = New System.Drawing.Point(299, 196)
        Me.btnSaveAlbum.Name = "btnSaveAlbum"
        Me.btnSaveAlbum.Size = New System.Drawing.Size(117, 36)
        Me.btnSaveAlbum.TabIndex = 5
        Me.btnSaveAlbum.Text = "Save"
        Me.btnSaveAlbum.UseVisualStyleBackColor = True
        '
        'sfdAlbum
        '
        Me.sfdAlbum.DefaultExt = "txt"
        '
        'FrmBeatlesStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(671, 604)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmBeatlesStart"
        Me.Text = "The Beatles"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lstSongs As System.Windows.Forms.ListBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents txtSearchString As System.Windows.Forms.TextBox
    Friend WithEvents btnAddToAlbum As System.Windows.Forms.Button
    Friend WithEvents lstAlbum As System.Windows.Forms.ListBox
    Friend WithEvents btnSaveAlbum As System.Windows.Forms.Button
    Friend WithEvents sfdAlbum As System.Windows.Forms.SaveFileDialog

End Class
