Imports System.Deployment.Internal.CodeSigning
Imports System.Management
Imports System.Runtime.InteropServices.ComTypes
Imports System.Security.Permissions
Imports System.ServiceProcess
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.Win32.TaskScheduler

Partial Public Class frmMain

    Inherits System.Windows.Forms.Form

End Class
