Imports System.ComponentModel
Imports System.Management
Imports System.DirectoryServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "var and instance"
    ''' <summary>
    ''' String fields start as Nothing. A VB comparison with "" is True for Nothing, but calling a
    ''' member such as Length on it throws NullReferenceException.
    ''' </summary>
    Dim msTargetForDownloadUpdateFile As String = gsTempFolder & "\TsManager_Install.exe"
    ''' <summary>
    ''' Starts as False. Being Private in a Partial class, it can be read and set from any other
    ''' partial declaration of frmMain, but not from outside the class.
    ''' </summary>
    Private mbShowMemoryUsage As Boolean

    ''' <summary>
    ''' The flag starts at False and the count at 0 until code assigns them. A count of 0 therefore
    ''' cannot by itself tell an unset delay from a zero delay.
    ''' </summary>
    Private mbLogOffIn As Boolean
    ''' <summary>
    ''' In Integer arithmetic, seconds times 1000 overflows above 2,147,483 seconds (about 24.8
    ''' days). With VB's default integer overflow checks, that raises OverflowException.
    ''' </summary>
    Private miLogOffInSeconds As Integer
    ''' <summary>
    ''' Dim at class level makes this Private, like the m-prefixed fields, even though it lacks the
    ''' prefix. Each frmMain instance holds its own copy, so a message stored in one open form is
    ''' not visible to another instance.
    ''' </summary>
    Dim sMessage As String
    ''' <summary>
    ''' Unlike the other fields, this one is Public. Any code holding this form can read or replace
    ''' the screen reference without going through a property.
    ''' </summary>
    Public goActiveScreen As Screen

    ''' <summary>
    ''' Controls declared on this form belong to the thread that created them. Code running on this
    ''' thread has to reach them through Invoke or BeginInvoke rather than touching them directly.
    ''' </summary>
    Private moThread As System.Threading.Thread
    ''' <summary>
    ''' Field initializers like this one run each time a frmMain is constructed, in declaration
    ''' order, right after the base Form constructor. AssemblyName has no file extension, so an
    ''' assembly named TsManager yields TsManager_AutoStart, and renaming the assembly changes this
    ''' value at the next start.
    ''' </summary>
    Dim msAutoStartName As String = My.Application.Info.AssemblyName & "_AutoStart"
    ''' <summary>
    ''' DirectoryPath is the running assembly's folder without a trailing backslash, so the literal
    ''' supplies the one separator: an app started from C:\Tools gives C:\Tools\UShort.vbs. At a
    ''' drive root the folder itself ends in a backslash, so the result there is C:\\UShort.vbs. The
    ''' path is fixed at construction and does not follow later changes to the working directory.
    ''' </summary>
    Dim msUpdateScriptFile As String = My.Application.Info.DirectoryPath & "\UShort.vbs"
    ''' <summary>
    ''' Starts at 0, so before the first assignment it reads the same as a returned result of 0.
    ''' </summary>
    Dim miReturnedResult As Integer
#End Region
#Region "Required by the Windows Form Designer"

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

    ''' <summary>
    ''' Friend makes this reachable from any code in the assembly, and WithEvents turns it into a
    ''' property. Assigning a ToolStripMenuItem attaches the methods declared with Handles on it,
    ''' and replacing the item detaches them from the old one. Until an item is assigned the field
    ''' is Nothing, so touching it earlier throws NullReferenceException.
    ''' </summary>
    Friend WithEvents EnableMinimizeOnShakeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WinBoxMikrotikToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WindowsActivationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WindowsActivationToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents CommandPromptUserLevelToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MailToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RemoteDesktopLogonToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripSeparator only draws a dividing line. It is not a ToolStripMenuItem, so it has no
    ''' DropDownItems or Checked state, and code that casts each menu entry to ToolStripMenuItem
    ''' must skip entries of this type.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem38 As ToolStripSeparator
    Friend WithEvents PrintServerPropertiesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ScheduleRestartOrShutDownToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ScheduleRestartOrShutDownToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents DeleteScheduledTaskToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' Numbered names such as this one, 44, 46 and 71 to 74 carry no meaning of their own. The
    ''' caption a user sees is the item's Text property, so find the item through that and through
    ''' its Handles methods before changing it.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem43 As ToolStripMenuItem
    Friend WithEvents WebBrowsersToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GoogleChromeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MicrosoftEdgeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MozillaFirefoxToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OperaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WindowsExplorerStartupToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem44 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem46 As ToolStripMenuItem
    Friend WithEvents ArchiversToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ZipToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WinRARToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WinZIPToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AdministrativeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PathCopyToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents DisableAutoUpdateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteTeamsStartupToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ReliabilityHistoryToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DisplaySwitchToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IndexingOptionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RemoteDesktopConnectionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AllTasksGodModeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PerformanceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuDefrag As ToolStripMenuItem
    Friend WithEvents DiskCleanupToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ProgramsAndFeaturesToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents OptionalFeaturesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MicrosoftPhoneLinkToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MicrosoftPeopleToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MicrosoftPrint3DToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Microsoft3DViewerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MicrosoftXboxToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Ts2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenHardwareMonitorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MicrosoftOffice2021ProPlusToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DownloadFrenchToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents DownloadEnglishToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents DisplaySettingsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TurnSystemIconsONOrOffToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem68 As ToolStripSeparator
    Friend WithEvents WindowsDisplayLanguageToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents AdvanceGraphicsPerformanceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AdvancedOptionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem69 As ToolStripSeparator
    Friend WithEvents MaliciousSoftwareRemovalToolToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PerformanceMonitorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ScanPSTFixOutlookFilesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenWindowsUpdatesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CreateLocalUserToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SpeedTestByOoklaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DisableBHOEnableiExplorer As ToolStripMenuItem
    ''' <summary>
    ''' ToolStripMenuItem does nothing to keep this item and the one above mutually exclusive. Any
    ''' such pairing has to be kept by the code that sets their Enabled or Checked values.
    ''' </summary>
    Friend WithEvents EnableBHODisableiExplorer As ToolStripMenuItem
    Friend WithEvents ShowBootLogToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OutlookToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OutlookKeepsAskingForPasswordToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MicrosoftSupportAndRecoveryAssistantToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AppsInStartupToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ApplicationInStartupToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem70 As ToolStripSeparator
    Friend WithEvents RenameComputerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RemoveFromDomainToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HPScanExtendedToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DefragglerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GRESXiToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GRProcControlToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DSIMRestoreHealthToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FileZillaServerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DisableWindowsUpdateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WindowsBorderWidthToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WindowsBorderWidthToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents DorraLinToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ShowOrHideSecondsInSystemTrayToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EnableToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents DisableToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ChromeEnterpriseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BraveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GRResetEvalToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem71 As ToolStripMenuItem
    Friend WithEvents DownloadLangugaesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WindowsSToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ForServerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackupServerBackupToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ForStationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackupAndRestoreToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CreateASystemRepairDiscToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SetupBackupToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem73 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem74 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem72 As ToolStripMenuItem
    Friend WithEvents ServerMaintenanceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WindowsDefenderToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ViewHistoryToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MainFormsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GoToSugarCRM2ToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' Status labels are ToolStripItems too, so they can be declared WithEvents and handle Click
    ''' just like the menu items above.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents lblBackDoor As ToolStripStatusLabel
    ''' <summary>
    ''' As a WithEvents field, its event handlers are attached only once a timer instance is
    ''' assigned. A timer raises nothing until it is enabled or started, so declaring it here does
    ''' not by itself schedule any work.
    ''' </summary>
    Friend WithEvents TimerBackDoor As Timer
    Friend WithEvents GRNetToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' Unlike most items here, this name lacks the ToolStripMenuItem suffix, as do mnuDefrag and
    ''' the two BHO items above, so a search by that suffix will miss them.
    ''' </summary>
    Friend WithEvents DISM_ResetBase As ToolStripMenuItem
    Friend WithEvents HacksToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Windows11RDPDisconnectAfter1MinuteToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' All fields in this block are Friend, so other forms and modules in the same assembly can
    ''' reach these items directly. Renaming one means updating those references as well as its
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents EnableWindowsPhotoViewerToolStripMenuItem As ToolStripMenuItem
End Class
