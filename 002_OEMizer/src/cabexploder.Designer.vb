<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cabexploder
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cabexploder))
        Me.filesList2 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.importRegs = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.importButton = New System.Windows.Forms.Button
        Me.importCancelButton = New System.Windows.Forms.Button
        Me.appNameLabel = New System.Windows.Forms.Label
        Me.fileCount = New System.Windows.Forms.Label
        Me.regKeys = New System.Windows.Forms.Label
        Me.regValues = New System.Windows.Forms.Label
        Me.shortcuts = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'filesList2
        '
        Me.filesList2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.filesList2.FullRowSelect = True
        Me.filesList2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.filesList2.Location = New System.Drawing.Point(13, 107)
        Me.filesList2.MultiSelect = False
        Me.filesList2.Name = "filesList2"
        Me.filesList2.ShowItemToolTips = True
        Me.filesList2.Size = New System.Drawing.Size(452, 122)
        Me.filesList2.TabIndex = 0
        Me.filesList2.UseCompatibleStateImageBehavior = False
        Me.filesList2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "File"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Type"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Destination"
        Me.ColumnHeader3.Width = 240
        '
        'importRegs
        '
        Me.importRegs.Location = New System.Drawing.Point(14, 255)
        Me.importRegs.Multiline = True
        Me.importRegs.Name = "importRegs"
        Me.importRegs.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.importRegs.Size = New System.Drawing.Size(450, 153)
        Me.importRegs.TabIndex = 1
        Me.importRegs.WordWrap = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Files To Import:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 239)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Registry Entries To Import: "
        '
        'importButton
        '
        Me.importButton.Location = New System.Drawing.Point(153, 415)
        Me.importButton.Name = "importButton"
        Me.importButton.Size = New System.Drawing.Size(68, 24)
        Me.importButton.TabIndex = 4
        Me.importButton.Text = "Import"
        Me.importButton.UseVisualStyleBackColor = True
        '
        'importCancelButton
        '
        Me.importCancelButton.Location = New System.Drawing.Point(254, 415)
        Me.importCancelButton.Name = "importCancelButton"
        Me.importCancelButton.Size = New System.Drawing.Size(68, 24)
        Me.importCancelButton.TabIndex = 5
        Me.importCancelButton.Text = "Cancel"
        Me.importCancelButton.UseVisualStyleBackColor = True
        '
        'appNameLabel
        '
        Me.appNameLabel.AutoSize = True
        Me.appNameLabel.Location = New System.Drawing.Point(12, 9)
        Me.appNameLabel.Name = "appNameLabel"
        Me.appNameLabel.Size = New System.Drawing.Size(93, 13)
        Me.appNameLabel.TabIndex = 6
        Me.appNameLabel.Text = "Application Name:"
        '
        'fileCount
        '
        Me.fileCount.AutoSize = True
        Me.fileCount.Location = New System.Drawing.Point(12, 24)
        Me.fileCount.Name = "fileCount"
        Me.fileCount.Size = New System.Drawing.Size(60, 13)
        Me.fileCount.TabIndex = 7
        Me.fileCount.Text = "File Count: "
        '
        'regKeys
        '
        Me.regKeys.AutoSize = True
        Me.regKeys.Location = New System.Drawing.Point(12, 50)
        Me.regKeys.Name = "regKeys"
        Me.regKeys.Size = New System.Drawing.Size(56, 13)
        Me.regKeys.TabIndex = 8
        Me.regKeys.Text = "Reg Keys:"
        '
        'regValues
        '
        Me.regValues.AutoSize = True
        Me.regValues.Location = New System.Drawing.Point(12, 63)
        Me.regValues.Name = "regValues"
        Me.regValues.Size = New System.Drawing.Size(65, 13)
        Me.regValues.TabIndex = 9
        Me.regValues.Text = "Reg Values:"
        '
        'shortcuts
        '
        Me.shortcuts.AutoSize = True
        Me.shortcuts.Location = New System.Drawing.Point(12, 37)
        Me.shortcuts.Name = "shortcuts"
        Me.shortcuts.Size = New System.Drawing.Size(55, 13)
        Me.shortcuts.TabIndex = 10
        Me.shortcuts.Text = "Shortcuts:"
        '
        'cabexploder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(475, 448)
        Me.Controls.Add(Me.shortcuts)
        Me.Controls.Add(Me.regValues)
        Me.Controls.Add(Me.regKeys)
        Me.Controls.Add(Me.fileCount)
        Me.Controls.Add(Me.appNameLabel)
        Me.Controls.Add(Me.importCancelButton)
        Me.Controls.Add(Me.importButton)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.importRegs)
        Me.Controls.Add(Me.filesList2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "cabexploder"
        Me.Text = "Import Cab File"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents filesList2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents importRegs As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents importButton As System.Windows.Forms.Button
    Friend WithEvents importCancelButton As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents appNameLabel As System.Windows.Forms.Label
    Friend WithEvents fileCount As System.Windows.Forms.Label
    Friend WithEvents regKeys As System.Windows.Forms.Label
    Friend WithEvents regValues As System.Windows.Forms.Label
    Friend WithEvents shortcuts As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
End Class
