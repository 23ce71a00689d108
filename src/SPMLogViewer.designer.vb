<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SPMLogViewer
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
        Me.txtLogFilter = New System.Windows.Forms.TextBox
        Me.txtLogViewer = New System.Windows.Forms.RichTextBox
        Me.txtFilteredViewer = New System.Windows.Forms.RichTextBox
        Me.btnFilter = New System.Windows.Forms.Button
        Me.btnCloseLogViewer = New System.Windows.Forms.Button
        Me.tabLogViewer = New System.Windows.Forms.TabControl
        Me.pageLogViewer = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.pageFilteredLogViewer = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.barFilterProgress = New System.Windows.Forms.ProgressBar
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.tabLogViewer.SuspendLayout()
        Me.pageLogViewer.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.pageFilteredLogViewer.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtLogFilter
        '
        Me.txtLogFilter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtLogFilter.Location = New System.Drawing.Point(3, 540)
        Me.txtLogFilter.Name = "txtLogFilter"
        Me.txtLogFilter.Size = New System.Drawing.Size(496, 20)
        Me.txtLogFilter.TabIndex = 0
        '
        'txtLogViewer
        '
        Me.txtLogViewer.BackColor = System.Drawing.SystemColors.Window
        Me.txtLogViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLogViewer.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLogViewer.Location = New System.Drawing.Point(3, 3)
        Me.txtLogViewer.Name = "txtLogViewer"
        Me.txtLogViewer.ReadOnly = True
        Me.txtLogViewer.Size = New System.Drawing.Size(496, 557)
        Me.txtLogViewer.TabIndex = 0
        Me.txtLogViewer.Text = ""
        Me.txtLogViewer.WordWrap = False
        '
        'txtFilteredViewer
        '
        Me.txtFilteredViewer.BackColor = System.Drawing.SystemColors.Window
        Me.txtFilteredViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFilteredViewer.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFilteredViewer.Location = New System.Drawing.Point(3, 3)
        Me.txtFilteredViewer.Name = "txtFilteredViewer"
        Me.txtFilteredViewer.ReadOnly = True
        Me.txtFilteredViewer.Size = New System.Drawing.Size(496, 497)
        Me.txtFilteredViewer.TabIndex = 6
        Me.txtFilteredViewer.Text = ""
        Me.txtFilteredViewer.WordWrap = False
        '
        'btnFilter
        '
        Me.btnFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFilter.Location = New System.Drawing.Point(3, 5)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(110, 22)
        Me.btnFilter.TabIndex = 5
        Me.btnFilter.Text = "Filter For:"
        Me.btnFilter.UseVisualStyleBackColor = True
        '
        'btnCloseLogViewer
        '
        Me.btnCloseLogViewer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloseLogViewer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCloseLogViewer.Location = New System.Drawing.Point(369, 5)
        Me.btnCloseLogViewer.Name = "btnCloseLogViewer"
        Me.btnCloseLogViewer.Size = New System.Drawing.Size(150, 22)
        Me.btnCloseLogViewer.TabIndex = 4
        Me.btnCloseLogViewer.Text = "Close LogViewer"
        Me.btnCloseLogViewer.UseVisualStyleBackColor = True
        '
        'tabLogViewer
        '
        Me.tabLogViewer.Controls.Add(Me.pageLogViewer)
        Me.tabLogViewer.Controls.Add(Me.pageFilteredLogViewer)
        Me.tabLogViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabLogViewer.Location = New System.Drawing.Point(3, 3)
        Me.tabLogViewer.Name = "tabLogViewer"
        Me.tabLogViewer.SelectedIndex = 0
        Me.tabLogViewer.Size = New System.Drawing.Size(516, 595)
        Me.tabLogViewer.TabIndex = 9
        '
        'pageLogViewer
        '
        Me.pageLogViewer.Controls.Add(Me.TableLayoutPanel3)
        Me.pageLogViewer.Location = New System.Drawing.Point(4, 22)
        Me.pageLogViewer.Name = "pageLogViewer"
        Me.pageLogViewer.Padding = New System.Windows.Forms.Padding(3)
        Me.pageLogViewer.Size = New System.Drawing.Size(508, 569)
        Me.pageLogViewer.TabIndex = 0
        Me.pageLogViewer.Text = "Monitor Log"
        Me.pageLogViewer.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.txtLogViewer, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(502, 563)
        Me.TableLayoutPanel3.TabIndex = 11
        '
        'pageFilteredLogViewer
        '
        Me.pageFilteredLogViewer.Controls.Add(Me.TableLayoutPanel4)
        Me.pageFilteredLogViewer.Location = New System.Drawing.Point(4, 22)
        Me.pageFilteredLogViewer.Name = "pageFilteredLogViewer"
        Me.pageFilteredLogViewer.Padding = New System.Windows.Forms.Padding(3)
        Me.pageFilteredLogViewer.Size = New System.Drawing.Size(508, 569)
        Me.pageFilteredLogViewer.TabIndex = 1
        Me.pageFilteredLogViewer.Text = "Search Logs"
        Me.pageFilteredLogViewer.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel5, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.txtLogFilter, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.txtFilteredViewer, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(502, 563)
        Me.TableLayoutPanel4.TabIndex = 11
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.btnFilter, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.barFilterProgress, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 503)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(502, 30)
        Me.TableLayoutPanel5.TabIndex = 11
        '
        'barFilterProgress
        '
        Me.barFilterProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.barFilterProgress.Location = New System.Drawing.Point(254, 3)
        Me.barFilterProgress.Name = "barFilterProgress"
        Me.barFilterProgress.Size = New System.Drawing.Size(245, 24)
        Me.barFilterProgress.TabIndex = 6
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.tabLogViewer, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel1, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(10, 10)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(522, 631)
        Me.TableLayoutPanel2.TabIndex = 10
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnCloseLogViewer, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 601)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(522, 30)
        Me.TableLayoutPanel1.TabIndex = 11
        '
        'SPMLogViewer
        '
        Me.AcceptButton = Me.btnFilter
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCloseLogViewer
        Me.ClientSize = New System.Drawing.Size(542, 651)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.MinimumSize = New System.Drawing.Size(550, 550)
        Me.Name = "SPMLogViewer"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.Text = "SPMLogViewer"
        Me.tabLogViewer.ResumeLayout(False)
        Me.pageLogViewer.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.pageFilteredLogViewer.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtLogFilter As System.Windows.Forms.TextBox
    Friend WithEvents txtLogViewer As System.Windows.Forms.RichTextBox
    Friend WithEvents txtFilteredViewer As System.Windows.Forms.RichTextBox
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents btnCloseLogViewer As System.Windows.Forms.Button
    Friend WithEvents tabLogViewer As System.Windows.Forms.TabControl
    Friend WithEvents pageLogViewer As System.Windows.Forms.TabPage
    Friend WithEvents pageFilteredLogViewer As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents barFilterProgress As System.Windows.Forms.ProgressBar
End Class
