<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStates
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
         Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStates))
         Me.cmdCancel = New System.Windows.Forms.Button
         Me.cmdAdd = New System.Windows.Forms.Button
         Me.GroupBox1 = New System.Windows.Forms.GroupBox
         Me.cmdUnselectAll = New System.Windows.Forms.Button
         Me.cmdSelectAll = New System.Windows.Forms.Button
         Me.Label3 = New System.Windows.Forms.Label
         Me.chklstStates = New System.Windows.Forms.CheckedListBox
         Me.txtKeywords = New System.Windows.Forms.TextBox
         Me.Label1 = New System.Windows.Forms.Label
         Me.lblHelpMsg = New System.Windows.Forms.Label
         Me.GroupBox1.SuspendLayout()
         Me.SuspendLayout()
         '
         'cmdCancel
         '
         Me.cmdCancel.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
         Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
         Me.cmdCancel.Location = New System.Drawing.Point(763, 534)
         Me.cmdCancel.Name = "cmdCancel"
         Me.cmdCancel.Size = New System.Drawing.Size(109, 49)
         Me.cmdCancel.TabIndex = 5
         Me.cmdCancel.Text = "     &Cancel"
         Me.cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
         Me.cmdCancel.UseVisualStyleBackColor = True
         '
         'cmdAdd
         '
         Me.cmdAdd.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
         Me.cmdAdd.Image = CType(resources.GetObject("cmdAdd.Image"), System.Drawing.Image)
         Me.cmdAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
         Me.cmdAdd.Location = New System.Drawing.Point(658, 534)
         Me.cmdAdd.Name = "cmdAdd"
         Me.cmdAdd.Size = New System.Drawing.Size(99, 49)
         Me.cmdAdd.TabIndex = 4
         Me.cmdAdd.Text = "  Do&ne"
         Me.cmdAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
         Me.cmdAdd.UseVisualStyleBackColor = True
         '
         'GroupBox1
         '
         Me.GroupBox1.Controls.Add(Me.cmdUnselectAll)
         Me.GroupBox1.Controls.Add(Me.cmdSelectAll)
         Me.GroupBox1.Controls.Add(Me.Label3)
         Me.GroupBox1.Controls.Add(Me.chklstStates)
         Me.GroupBox1.Controls.Add(Me.txtKeywords)
         Me.GroupBox1.Controls.Add(Me.Label1)
         Me.GroupBox1.Location = New System.Drawing.Point(7, 3)
         Me.GroupBox1.Name = "GroupBox1"
         Me.GroupBox1.Size = New System.Drawing.Size(865, 516)
         Me.GroupBox1.TabIndex = 86
         Me.GroupBox1.TabStop = False
         '
         'cmdUnselectAll
         '
         Me.cmdUnselectAll.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
         Me.cmdUnselectAll.Location = New System.Drawing.Point(775, 131)
         Me.cmdUnselectAll.Name = "cmdUnselectAll"
         Me.cmdUnselectAll.Size = New System.Drawing.Size(84, 26)
         Me.cmdUnselectAll.TabIndex = 82
         Me.cmdUnselectAll.Text = "Unselect"
         Me.cmdUnselectAll.UseVisualStyleBackColor = True
         '
         'cmdSelectAll
         '
         Me.cmdSelectAll.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
         Me.cmdSelectAll.Location = New System.Drawing.Point(697, 131)
         Me.cmdSelectAll.Name = "cmdSelectAll"
         Me.cmdSelectAll.Size = New System.Drawing.Size(72, 26)
         Me.cmdSelectAll.TabIndex = 81
         Me.cmdSelectAll.Text = "Select"
         Me.cmdSelectAll.UseVisualStyleBackColor = True
         '
         'Label3
         '
         Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
         Me.Label3.Location = New System.Drawing.Point(105, 100)
         Me.Label3.Name = "Label3"
         Me.Label3.Size = New System.Drawing.Size(637, 37)
         Me.Label3.TabIndex = 92
         Me.Label3.Text = "[1] Enter keywords to search. [2] Select at least one country/territory or regio" & _
            "n from the list below and then hit ""Done"""
         '
         'chklstStates
         '
         Me.chklstStates.BackColor = System.Drawing.Color.WhiteSmoke
         Me.chklstStates.CheckOnClick = True
         Me.chklstStates.ColumnWidth = 220
         Me.chklstStates.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
         Me.chklstStates.FormattingEnabled = True
         Me.chklstStates.Location = New System.Drawing.Point(9, 163)
         Me.chklstStates.MultiColumn = True
         Me.chklstStates.Name = "chklstStates"
         Me.chklstStates.Size = New System.Drawing.Size(850, 324)
         Me.chklstStates.TabIndex = 80
         '
         'txtKeywords
         '
         Me.txtKeywords.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
         Me.txtKeywords.Location = New System.Drawing.Point(108, 23)
         Me.txtKeywords.MaxLength = 1280
         Me.txtKeywords.Multiline = True
         Me.txtKeywords.Name = "txtKeywords"
         Me.txtKeywords.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
         Me.txtKeywords.Size = New System.Drawing.Size(751, 71)
         Me.txtKeywords.TabIndex = 0
         '
         'Label1
         '
         Me.Label1.AutoSize = True
         Me.Label1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
         Me.Label1.ForeColor = System.Drawing.Color.Blue
         Me.Label1.Location = New System.Drawing.Point(8, 26)
         Me.Label1.Name = "Label1"
         Me.Label1.Size = New System.Drawing.Size(94, 22)
         Me.Label1.TabIndex = 79
         Me.Label1.Text = "Keywords"
         '
         'lblHelpMsg
         '
         Me.lblHelpMsg.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
         Me.lblHelpMsg.ForeColor = System.Drawing.Color.Red
         Me.lblHelpMsg.Location = New System.Drawing.Point(10, 525)
         Me.lblHelpMsg.Name = "lblHelpMsg"
         Me.lblHelpMsg.Size = New System.Drawing.Size(581, 65)
         Me.lblHelpMsg.TabIndex = 93
         Me.lblHelpMsg.Text = "It looks like your software is currently running in Basic edition. " & _
            "This feature is available only with Professional or Email you updates. " & _
            "Click on the Features Comparison button in the UPGRADE screen to compare the editions."
         '
         'frmStates
         '
         Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
         Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
         Me.ClientSize = New System.Drawing.Size(884, 595)
         Me.Controls.Add(Me.lblHelpMsg)
         Me.Controls.Add(Me.GroupBox1)
         Me.Controls.Add(Me.cmdCancel)
         Me.Controls.Add(Me.cmdAdd)
         Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
         Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
         Me.MaximizeBox = False
         Me.MinimizeBox = False
         Me.Name = "frmStates"
         Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
         Me.Text = "Directory Cities - Advanced Boolean Logic"
         Me.GroupBox1.ResumeLayout(False)
         Me.GroupBox1.PerformLayout()
         Me.ResumeLayout(False)

    End Sub
   Friend WithEvents cmdCancel As System.Windows.Forms.Button
   Friend WithEvents cmdAdd As System.Windows.Forms.Button
   Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
   Public WithEvents txtKeywords As System.Windows.Forms.TextBox
   Friend WithEvents Label1 As System.Windows.Forms.Label
   Friend WithEvents chklstStates As System.Windows.Forms.CheckedListBox
    Friend WithEvents cmdUnselectAll As System.Windows.Forms.Button
    Friend WithEvents cmdSelectAll As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblHelpMsg As System.Windows.Forms.Label
End Class
