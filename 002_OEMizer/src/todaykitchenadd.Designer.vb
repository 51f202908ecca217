<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class todaykitchenadd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(todaykitchenadd))
        Me.addTodayList = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label
        Me.AddTodayAdd = New System.Windows.Forms.Button
        Me.addTodayCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'addTodayList
        '
        Me.addTodayList.CheckBoxes = True
        Me.addTodayList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.addTodayList.FullRowSelect = True
        Me.addTodayList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.addTodayList.Location = New System.Drawing.Point(8, 51)
        Me.addTodayList.MultiSelect = False
        Me.addTodayList.Name = "addTodayList"
        Me.addTodayList.Size = New System.Drawing.Size(260, 187)
        Me.addTodayList.TabIndex = 0
        Me.addTodayList.UseCompatibleStateImageBehavior = False
        Me.addTodayList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 232
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(175, 26)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Only add items you are going " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to also select during BuildOS."
        '
        'AddTodayAdd
        '
        Me.AddTodayAdd.Location = New System.Drawing.Point(54, 244)
        Me.AddTodayAdd.Name = "AddTodayAdd"
        Me.AddTodayAdd.Size = New System.Drawing.Size(82, 24)
        Me.AddTodayAdd.TabIndex = 2
        Me.AddTodayAdd.Text = "Add Selected"
        Me.AddTodayAdd.UseVisualStyleBackColor = True
        '
        'addTodayCancel
        '
        Me.addTodayCancel.Location = New System.Drawing.Point(139, 244)
        Me.addTodayCancel.Name = "addTodayCancel"
        Me.addTodayCancel.Size = New System.Drawing.Size(82, 24)
        Me.addTodayCancel.TabIndex = 3
        Me.addTodayCancel.Text = "Cancel"
        Me.addTodayCancel.UseVisualStyleBackColor = True
        '
        'todaykitchenadd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(275, 280)
        Me.Controls.Add(Me.addTodayCancel)
        Me.Controls.Add(Me.AddTodayAdd)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.addTodayList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "todaykitchenadd"
        Me.Text = "Add Today Item"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents addTodayList As System.Windows.Forms.ListView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AddTodayAdd As System.Windows.Forms.Button
    Friend WithEvents addTodayCancel As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
End Class
