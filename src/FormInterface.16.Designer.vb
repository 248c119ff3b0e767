Partial Class FormInterface
    Inherits System.Windows.Forms.Form

    Friend WithEvents CreateTestXmlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblStoppedMX_s As System.Windows.Forms.Label
    Friend WithEvents ReadBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblWarn12 As System.Windows.Forms.Label
    Friend WithEvents Label246 As System.Windows.Forms.Label
    Friend WithEvents Label247 As System.Windows.Forms.Label
    Friend WithEvents ThrowExceptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CatchExceptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoSortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DescriptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DriveCurrentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DriveGroundFaultToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DriveKWToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DriveVoltageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DriveFrequencyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DriveParallelHMIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VoltageToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AverageCurrentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BusCurrentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PowerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportParametersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisplayReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CSVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportLoopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartImportLoopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopImportLoopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveValuesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SwapWordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelaysCaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressBar_firstScan As System.Windows.Forms.ProgressBar
    Friend WithEvents Label_firstScan As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LoadTrendToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
