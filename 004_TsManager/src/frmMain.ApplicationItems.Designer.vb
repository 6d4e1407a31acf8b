Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ShowSecondsInTrayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ServiceCheckToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FlushDNSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem47 As ToolStripMenuItem
    Friend WithEvents AllowAutoLoginWindowsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AllowPasswordlessToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DisablePasswordlessToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MicrosoftNETToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem52 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem53 As ToolStripMenuItem
    Friend WithEvents CertifyTheWebToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InternetInformationManagerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EnableTLS12ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BelarcAdvisorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FoxitReaderToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExternalIPCheckToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PCInfoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HDTuneToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NotepadToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem51 As ToolStripMenuItem
    Friend WithEvents HWMonitorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MsconfigexeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WindowsFirewallToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents CharacterMAPToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MultimediaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MediaPlayerClassicToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AudacityToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackupSoftwareToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuAomeiBackupper As ToolStripMenuItem
    Friend WithEvents SnapshotToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TrueImageToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SnapshotLoaderToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem54 As ToolStripMenuItem
    Friend WithEvents AnyDeskToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TaskKillerByNameToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Windows10MediaCreationToolToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MicrosoftOfficeDownloadToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DownloadFrenchToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DownloadEnglishToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem45 As ToolStripSeparator
    Friend WithEvents DownloadMicrosoftEdgeToolStripMenuItem As ToolStripMenuItem
End Class
