<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Schedule
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim TimeLine1_DesignTimeLayout As Janus.Windows.TimeLine.TimeLineLayout = New Janus.Windows.TimeLine.TimeLineLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Schedule))
        Me.TimeLine1 = New Janus.Windows.TimeLine.TimeLine
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.GroupByTechsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.TimeLine1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimeLine1
        '
        Me.TimeLine1.AllowEdit = False
        Me.TimeLine1.BackColor = System.Drawing.SystemColors.Control
        TimeLine1_DesignTimeLayout.LayoutString = resources.GetString("TimeLine1_DesignTimeLayout.LayoutString")
        Me.TimeLine1.DesignTimeLayout = TimeLine1_DesignTimeLayout
        Me.TimeLine1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TimeLine1.DropDownCalendar.Name = ""
        Me.TimeLine1.FirstDate = New Date(2014, 10, 17, 0, 0, 0, 0)
        Me.TimeLine1.GridLineColor = System.Drawing.Color.Black
        Me.TimeLine1.GridLines = Janus.Windows.TimeLine.GridLines.None
        Me.TimeLine1.ItemsEstimatedBarFormatStyle.BackColor = System.Drawing.Color.LightBlue
        Me.TimeLine1.ItemSizeMode = Janus.Windows.TimeLine.ItemSizeMode.SizeToPeriod
        Me.TimeLine1.ItemToolTip = Janus.Windows.TimeLine.ItemToolTip.Use
        Me.TimeLine1.Location = New System.Drawing.Point(0, 24)
        Me.TimeLine1.MultiSelect = False
        Me.TimeLine1.Name = "TimeLine1"
        Me.TimeLine1.OwnerDrawnArea = CType(((Janus.Windows.TimeLine.OwnerDrawnArea.Date Or Janus.Windows.TimeLine.OwnerDrawnArea.RowHeader) _
                    Or Janus.Windows.TimeLine.OwnerDrawnArea.TimelineItems), Janus.Windows.TimeLine.OwnerDrawnArea)
        Me.TimeLine1.ShowItemsEstimatedDurationBar = True
        Me.TimeLine1.Size = New System.Drawing.Size(704, 291)
        Me.TimeLine1.TabIndex = 1
        Me.TimeLine1.Text = "TimeLine1"
        Me.TimeLine1.ThemedAreas = CType(((((Janus.Windows.TimeLine.ThemedArea.Groups Or Janus.Windows.TimeLine.ThemedArea.TimelineItems) _
                    Or Janus.Windows.TimeLine.ThemedArea.TimelineScrollBars) _
                    Or Janus.Windows.TimeLine.ThemedArea.TimeButtons) _
                    Or Janus.Windows.TimeLine.ThemedArea.Row_Header), Janus.Windows.TimeLine.ThemedArea)
        Me.TimeLine1.TooltipFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeLine1.WorkWeek = CType(((((((Janus.Windows.TimeLine.DayOfWeek.Monday Or Janus.Windows.TimeLine.DayOfWeek.Tuesday) _
                    Or Janus.Windows.TimeLine.DayOfWeek.Wednesday) _
                    Or Janus.Windows.TimeLine.DayOfWeek.Thursday) _
                    Or Janus.Windows.TimeLine.DayOfWeek.Friday) _
                    Or Janus.Windows.TimeLine.DayOfWeek.Saturday) _
                    Or Janus.Windows.TimeLine.DayOfWeek.Sunday), Janus.Windows.TimeLine.DayOfWeek)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GroupByTechsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(704, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'GroupByTechsToolStripMenuItem
        '
        Me.GroupByTechsToolStripMenuItem.Name = "GroupByTechsToolStripMenuItem"
        Me.GroupByTechsToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.GroupByTechsToolStripMenuItem.Text = "Group by Techs"
        '
        'uc_Schedule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TimeLine1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "uc_Schedule"
        Me.Size = New System.Drawing.Size(704, 315)
        CType(Me.TimeLine1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TimeLine1 As Janus.Windows.TimeLine.TimeLine
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents GroupByTechsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
