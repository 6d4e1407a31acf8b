Imports System.Management.Automation.Runspaces
Imports System.Security.Principal
Imports Tulpep.NotificationWindow
Imports UACHelper
Imports System.IO.Compression
Imports Microsoft.Win32.TaskScheduler
Imports System.ServiceProcess
Imports Cassia
Imports System.Management.Automation
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.TextBox

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

End Class
