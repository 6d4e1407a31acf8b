' Lets the user view and change a set of per-user Windows shell, accessibility and browser
' settings through checkboxes. LoadTheSettings reads each setting into its checkbox through the
' shared GetOrSetRegistry, GetOrSetExplorerFeature and GetOrSetHideScrollBars helpers with the
' flag set to True. SaveTheSettings calls the same helpers in the same order with the flag set to
' False, so each checkbox maps to the same key in both directions. After a load, four checkbox
' states are kept in fields, and on save any difference from them leads to an offer to restart
' Windows. SetStatus reports progress in a label, and failures go to WriteToErrorLog under this
' module's name.
Imports Microsoft.Win32
Public Class frmMyLook
	''' <summary>
	''' Module name passed to WriteToErrorLog so each logged error can be traced back to this form.
	''' </summary>
	Private msModuleName As String = "frmMyLook"

	''' <summary>
	''' These four fields hold checkbox states as they were right after the last LoadTheSettings.
	''' SaveTheSettings compares them with the current boxes to decide whether to offer a restart,
	''' and only loading updates them.
	''' </summary>
	Private mbOriginalExpandToCurentFolder As Boolean
	Private mbOriginalHideDesktopIconComputer As Boolean
	Private mbOriginalHideDesktopIconUser As Boolean
	Private mbNoChangeKeyboardNavigationIndicators As Boolean

	Public Function SetStatus(ByVal sText As String, Optional ByVal cBackColor As Color = Nothing) As Boolean
		SetStatus = False
		Try
			lblStatus.Text = sText
			' A Color is a structure, so Nothing here means the empty default color. A call such
			' as SetStatus("Loaded") that omits the color falls back to the normal button face,
			' while SetStatus("Saving...", Color.Yellow) highlights the label.
			If cBackColor = Nothing Then
				lblStatus.BackColor = SystemColors.ButtonFace
			Else
				lblStatus.BackColor = cBackColor
			End If
			lblStatus.Invalidate()
			' Repainting at once makes the text visible while the long run of registry calls keeps
			' the UI thread busy. Without it the label might only update after the work ends.
			Me.Refresh()

			' Reaching here returns True. Any exception is logged instead, and False is returned.
			SetStatus = True
		Catch ex As Exception
			WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl())
		End Try
	End Function

	''' <summary>
	''' Fills the checkboxes from the current system state as soon as the form opens, so the
	''' originals for the restart check are set before any save.
	''' </summary>
	Private Sub frmMyLook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Try
			LoadTheSettings()
		Catch ex As Exception
			WriteToErrorLog(msModuleName, "frmMyLook_Load", ex.Message, Erl())
		End Try
	End Sub

	''' <summary>
	''' Any exception from a helper jumps straight to the Catch. In that case the later settings are
	''' not read, the originals are not captured, and the label stays at Loading...
	''' </summary>
	Private Sub LoadTheSettings()
		Try
			SetStatus("Loading...", Color.Yellow)

			'scrollbars
			GetOrSetHideScrollBars(True, chkHidingScrollbars.Checked)

			'desktop icons
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{20D04FE0-3AEA-1069-A2D8-08002B30309D}", True, chkHideDesktopIconComputer.Checked, RegistryValueKind.DWord)
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\ClassicStartMenu", "{20D04FE0-3AEA-1069-A2D8-08002B30309D}", True, chkHideDesktopIconComputer.Checked, RegistryValueKind.DWord)

			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{59031a47-3f72-44a7-89c5-5595fe6b30ee}", True, chkHideDesktopIconUser.Checked, RegistryValueKind.DWord)
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\ClassicStartMenu", "{59031a47-3f72-44a7-89c5-5595fe6b30ee}", True, chkHideDesktopIconUser.Checked, RegistryValueKind.DWord)

			GetOrSetRegistry("HKEY_CURRENT_USER\Control Panel\Accessibility\Keyboard Preference", "On", True, chkNoChangeKeyboardNavigationIndicators.Checked, RegistryValueKind.DWord)

			'Windows Explorer
			GetOrSetExplorerFeature(ExplorerFeature_e.AlwaysShowMenus, True, chkAlwaysShowMenus.Checked)
			GetOrSetExplorerFeature(ExplorerFeature_e.HideFileExt, True, chkHideFileExt.Checked)
			GetOrSetExplorerFeature(ExplorerFeature_e.LaunchTo, True, chkLaunchTo.Checked)
			GetOrSetExplorerFeature(ExplorerFeature_e.NavPaneExpandToCurrentFolder, True, chkNavPaneExpandToCurrentFolder.Checked)
			GetOrSetExplorerFeature(ExplorerFeature_e.NavPaneShowAllFolders, True, chkNavPaneShowAllFolders.Checked)
			GetOrSetExplorerFeature(ExplorerFeature_e.ShowEncryptCompressedColor, True, chkShowEncryptCompressedColor.Checked)
			GetOrSetExplorerFeature(ExplorerFeature_e.ShowStatusBar, True, chkShowStatusBar.Checked)

			' Captured after the reads above so they record the loaded values, not the designer
			' defaults. The scrollbar, file-extension and browser boxes are not tracked, so
			' changing only those never prompts for a restart.
			mbOriginalExpandToCurentFolder = chkNavPaneExpandToCurrentFolder.Checked
			mbOriginalHideDesktopIconComputer = chkHideDesktopIconComputer.Checked
			mbOriginalHideDesktopIconUser = chkHideDesktopIconUser.Checked
			mbNoChangeKeyboardNavigationIndicators = chkNoChangeKeyboardNavigationIndicators.Checked

			'Google Chrome
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Policies\Google\Chrome\Recommended", "BackgroundModeEnabled", True, chkChromeRunInBackground.Checked, RegistryValueKind.DWord)
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Policies\Google\Chrome\Recommended", "BookmarkBarEnabled", True, chkChromeEnableBookmarkBar.Checked, RegistryValueKind.DWord)
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Policies\Google\Chrome\Recommended", "ShowHomeButton", True, chkChromeShowHomeButton.Checked, RegistryValueKind.DWord)
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Policies\Google\Chrome\Recommended", "SyncDisabled", True, chkChromeDisableSync.Checked, RegistryValueKind.DWord)

			'Microsoft Edge
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Policies\Microsoft\Edge\Recommended", "BackgroundModeEnabled", True, chkEdgeRunInBackground.Checked, RegistryValueKind.DWord)
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Policies\Microsoft\Edge\Recommended", "FavoritesBarEnabled", True, chkEdgeEnableBookmarkBar.Checked, RegistryValueKind.DWord)
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Policies\Microsoft\Edge\Recommended", "ShowHomeButton", True, chkEdgeShowHomeButton.Checked, RegistryValueKind.DWord)
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Policies\Microsoft\Edge\Recommended", "SyncDisabled", True, chkEdgeDisableSync.Checked, RegistryValueKind.DWord)
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Policies\Microsoft\Edge\Recommended", "RedirectSitesFromInternetExplorerRedirectMode", True, chkEdgeRedirectFromIE.Checked, RegistryValueKind.DWord)

			'Foxit Reader
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Foxit Software\Foxit Reader 9.0\Preferences\Registration", "bShowRegisterDlg", True, chkFixit_Turn_On_Registration.Checked, RegistryValueKind.DWord)
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Foxit Software\Foxit Reader 9.0\plugins\Updater", "UpdateMode", True, chkFixit_AutoUpdate.Checked, RegistryValueKind.DWord)

			' Called without a color, so the label goes back to the normal background.
			SetStatus("Loaded")

		Catch ex As Exception
			WriteToErrorLog(msModuleName, "LoadTheSettings", ex.Message, Erl())
		End Try
	End Sub

	''' <summary>
	''' Writes each checkbox back through the same helpers, key names and order used in
	''' LoadTheSettings, with the flag set to False.
	''' </summary>
	Private Sub SaveTheSettings()
		Try
			SetStatus("Saving...", Color.Yellow)


			'scrollbars
			GetOrSetHideScrollBars(False, chkHidingScrollbars.Checked)

			'desktop icons
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{20D04FE0-3AEA-1069-A2D8-08002B30309D}", False, chkHideDesktopIconComputer.Checked, RegistryValueKind.DWord)
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\ClassicStartMenu", "{20D04FE0-3AEA-1069-A2D8-08002B30309D}", False, chkHideDesktopIconComputer.Checked, RegistryValueKind.DWord)

			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel", "{59031a47-3f72-44a7-89c5-5595fe6b30ee}", False, chkHideDesktopIconUser.Checked, RegistryValueKind.DWord)
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\ClassicStartMenu", "{59031a47-3f72-44a7-89c5-5595fe6b30ee}", False, chkHideDesktopIconUser.Checked, RegistryValueKind.DWord)

			GetOrSetRegistry("HKEY_CURRENT_USER\Control Panel\Accessibility\Keyboard Preference", "On", False, chkNoChangeKeyboardNavigationIndicators.Checked, RegistryValueKind.String)

			'Windows Explorer
			GetOrSetExplorerFeature(ExplorerFeature_e.AlwaysShowMenus, False, chkAlwaysShowMenus.Checked)
			GetOrSetExplorerFeature(ExplorerFeature_e.HideFileExt, False, chkHideFileExt.Checked)
			GetOrSetExplorerFeature(ExplorerFeature_e.LaunchTo, False, chkLaunchTo.Checked)
			GetOrSetExplorerFeature(ExplorerFeature_e.NavPaneExpandToCurrentFolder, False, chkNavPaneExpandToCurrentFolder.Checked)
			GetOrSetExplorerFeature(ExplorerFeature_e.NavPaneShowAllFolders, False, chkNavPaneShowAllFolders.Checked)
			GetOrSetExplorerFeature(ExplorerFeature_e.ShowEncryptCompressedColor, False, chkShowEncryptCompressedColor.Checked)
			GetOrSetExplorerFeature(ExplorerFeature_e.ShowStatusBar, False, chkShowStatusBar.Checked)

			'Google Chrome
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Policies\Google\Chrome\Recommended", "BackgroundModeEnabled", False, chkChromeRunInBackground.Checked, RegistryValueKind.DWord)
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Policies\Google\Chrome\Recommended", "BookmarkBarEnabled", False, chkChromeEnableBookmarkBar.Checked, RegistryValueKind.DWord)
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Policies\Google\Chrome\Recommended", "ShowHomeButton", False, chkChromeShowHomeButton.Checked, RegistryValueKind.DWord)
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Policies\Google\Chrome\Recommended", "SyncDisabled", False, chkChromeDisableSync.Checked, RegistryValueKind.DWord)

			'Microsoft Edge
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Policies\Microsoft\Edge\Recommended", "BackgroundModeEnabled", False, chkEdgeRunInBackground.Checked, RegistryValueKind.DWord)
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Policies\Microsoft\Edge\Recommended", "FavoritesBarEnabled", False, chkEdgeEnableBookmarkBar.Checked, RegistryValueKind.DWord)
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Policies\Microsoft\Edge\Recommended", "ShowHomeButton", False, chkEdgeShowHomeButton.Checked, RegistryValueKind.DWord)
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Policies\Microsoft\Edge\Recommended", "SyncDisabled", False, chkEdgeDisableSync.Checked, RegistryValueKind.DWord)
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Policies\Microsoft\Edge\Recommended", "RedirectSitesFromInternetExplorerRedirectMode", False, chkEdgeRedirectFromIE.Checked, RegistryValueKind.DWord)

			'Foxit Reader
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Foxit Software\Foxit Reader 9.0\Preferences\Registration", "bShowRegisterDlg", False, chkFixit_Turn_On_Registration.Checked, RegistryValueKind.DWord)
			GetOrSetRegistry("HKEY_CURRENT_USER\Software\Foxit Software\Foxit Reader 9.0\plugins\Updater", "UpdateMode", False, chkFixit_AutoUpdate.Checked, RegistryValueKind.DWord)

			' Status is set to Saved before the restart check, so it shows even if the user
			' declines the restart.
			SetStatus("Saved")

			'indicate that a reboot might be needed to effect the saved changes:
			Dim bNeedReboot As Boolean = False

			' Each line ORs in whether one tracked box differs from its loaded value. Example:
			' loaded with expand-to-current-folder checked, then unchecked before saving gives
			' True <> False, which is True, so bNeedReboot becomes True and stays True whatever
			' the other three lines give.
			bNeedReboot = bNeedReboot Or (mbOriginalExpandToCurentFolder <> chkNavPaneExpandToCurrentFolder.Checked)
			bNeedReboot = bNeedReboot Or (mbOriginalHideDesktopIconComputer <> chkHideDesktopIconComputer.Checked)
			bNeedReboot = bNeedReboot Or (mbNoChangeKeyboardNavigationIndicators <> chkNoChangeKeyboardNavigationIndicators.Checked)
			bNeedReboot = bNeedReboot Or (mbOriginalHideDesktopIconUser <> chkHideDesktopIconUser.Checked)

			If bNeedReboot Then
				' The restart only runs after three Yes answers in a row. Any No ends the check
				' without restarting, and the saved values stay written.
				If MsgBox("Changes require to restart Windows" & vbCrLf & "Do you want to Restart now?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
					If MsgBox("Are you sure?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
						If MsgBox("Are you REALLY Sure?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
							' The shutdown command asks for a forced restart after a five-second
							' delay. Shell returns without waiting, so this status text is set
							' before the command starts.
							SetStatus("Rebootin...", Color.Yellow)
							'reboot now:
							Shell("shutdown /r /f /t 5", AppWinStyle.MinimizedFocus)
						End If
					End If
				End If

			End If


		Catch ex As Exception
			WriteToErrorLog(msModuleName, "SaveTheSettings", ex.Message, Erl())
		End Try
	End Sub

	''' <summary>
	''' Re-reads the system values, discarding unsaved edits in the form and resetting the originals
	''' used by the restart check.
	''' </summary>
	Private Sub cmdLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoad.Click
		LoadTheSettings()
	End Sub

	''' <summary>
	''' Saving does not reload afterwards, so the originals still hold the values from the last
	''' load. A second save in a row can therefore prompt for a restart again.
	''' </summary>
	Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
		SaveTheSettings()
	End Sub

	''' <summary>
	''' Only sets checkboxes, and nothing is written to the system unless the user answers Yes
	''' below. Boxes not listed here, such as the run-in-background, IE-redirect and chkFixit boxes,
	''' keep their current state.
	''' </summary>
	Private Sub cmdDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefault.Click
		chkAlwaysShowMenus.Checked = True
		chkHideDesktopIconComputer.Checked = False
		chkHideDesktopIconUser.Checked = False
		chkHideFileExt.Checked = False
		chkHidingScrollbars.Checked = False
		chkLaunchTo.Checked = True
		chkNavPaneExpandToCurrentFolder.Checked = True
		chkNavPaneShowAllFolders.Checked = True
		chkShowEncryptCompressedColor.Checked = True
		chkShowStatusBar.Checked = True
		chkNoChangeKeyboardNavigationIndicators.Checked = True

		chkChromeEnableBookmarkBar.Checked = True
		chkEdgeEnableBookmarkBar.Checked = True
		chkChromeShowHomeButton.Checked = True
		chkChromeDisableSync.Checked = True
		chkEdgeShowHomeButton.Checked = True
		chkEdgeDisableSync.Checked = True
		chkBrowserRecommended.Checked = True
		' Applying goes through SaveTheSettings, so the restart check compares these defaults with
		' the values from the last load.
		If MsgBox("Default Set, Do you want to Apply Now?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
			SaveTheSettings()
		End If
	End Sub
End Class
