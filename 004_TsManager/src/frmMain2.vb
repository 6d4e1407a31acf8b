' Declares part of the partial class frmMain2, a Windows Forms window: the fields for its tool
' menu entries and separators, for a status strip of labels and a progress bar, and for a list
' view and three Windows Forms timers. Every control field is WithEvents, so handler methods
' elsewhere in the class can attach to them through Handles clauses. Being declared without
' initializers, these fields stay Nothing until they are created and assigned. The class also
' keeps a module-name string and a list of QueryUser items that any of its members can reach.
Imports System.DirectoryServices
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.Management.Automation
Imports System.ServiceProcess
Imports Microsoft.Win32.TaskScheduler
Imports Cassia
Imports Tulpep.NotificationWindow

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMain2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An IContainer that can own the form's non-visual components so they can be disposed as a
    ''' group; with no initializer it is Nothing until assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents wires each Handles clause to whatever object the field currently holds. Assigning
    ''' a new item to the field detaches those handlers from the old item and attaches them to the
    ''' new one. An item created without being stored in the field gets no handlers.
    ''' </summary>
    Friend WithEvents PinGuyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FixWindowsIconxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SugarCRMZipsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TaskKillerByNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebBrowsersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoogleChromeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MicrosoftEdgeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadMicrosoftEdgeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MozillaFirefoxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OperaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WinDirStatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutThisPCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PCInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KeepOnTopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewErrorLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateProgramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CharacterMAPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnScreenKeyboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SystemInformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CreateDesktopIconToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem41 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CommandListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem33 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReliabilityHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem34 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserBenchMarkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HWMonitorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OverviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblTime As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' The log-off readout is three separate status labels, so the separator, caption and value can
    ''' each be shown, hidden or rewritten without touching the other two.
    ''' </summary>
    Friend WithEvents lblLogOffIn_Seperator As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblLogOffIn_Label As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblLogOffIn_Text As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblListCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' A ToolStripProgressBar hosts a ProgressBar inside the status strip. Setting Value outside
    ''' Minimum to Maximum (0 to 100 unless changed) throws ArgumentOutOfRangeException, so a
    ''' computed progress value must be clamped before it is assigned.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblWindowsVersion As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblArchitecture As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblUpTime As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' In Details view each row is a ListViewItem whose SubItems line up with the columns by
    ''' position, so code filling rows has to add subitems in column order.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    ''' <summary>
    ''' System.Windows.Forms.Timer raises Tick on the UI thread through the message loop, so its
    ''' handlers may update these controls directly without Invoke, but a slow handler freezes the
    ''' whole window while it runs.
    ''' </summary>
    Friend WithEvents TimerTime As System.Windows.Forms.Timer
    Friend WithEvents TimerGetUsers As System.Windows.Forms.Timer
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblUsers As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblList As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TimerRefreshList As System.Windows.Forms.Timer

    ''' <summary>
    ''' The literal repeats the class name, and renaming the class leaves it unchanged, so it has to
    ''' be edited by hand to keep matching.
    ''' </summary>
    Private msModuleName As String = "frmMain2"
    ''' <summary>
    ''' InitializeComponent makes this list. Replacing the reference gives readers the new list, while
    ''' clearing it in place also empties it for any code still holding the old reference.
    ''' </summary>
    Private moUsers As List(Of QueryUser)

End Class
