' Lists every network adapter in a ListView and fills in details that .NET does not expose by
' running PowerShell commands per adapter. GetIPv4Addresses rebuilds all rows from
' NetworkInterface data. NetworkTypes, NetworkMetrics and the context-menu handlers then read
' values back out of each row's sub-items by ListCol_e position, so the order of the Add calls and
' the enum must stay in step. A refresh runs the steps in this order: rows first, then the
' external address, then network category, then metrics if selected. The status label and the wait
' cursor bracket each slow step, and exceptions are logged and swallowed rather than rethrown.
Imports System.Linq

Public Class frmNetworkInfo
    Private msModuleName As String = "frmNetworkInfo"

    ''' <summary>
    ''' Omitting the colour gives the default Color, which compares equal to Nothing and falls back
    ''' to ButtonFace. Refresh forces a repaint so the text shows even while the UI thread stays
    ''' blocked in the synchronous work that follows. Returns True only if all of this succeeds.
    ''' </summary>
    Public Function SetStatus(sText As String, Optional cBackColor As System.Drawing.Color = Nothing) As Boolean
        SetStatus = False
        Try
            lblStatus.Text = sText
            If cBackColor = Nothing Then
                lblStatus.BackColor = SystemColors.ButtonFace
            Else
                lblStatus.BackColor = cBackColor
            End If
            lblStatus.Invalidate()
            Me.Refresh()
            SetStatus = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' The combo boxes get their defaults before the first refresh because cmdRefresh_Click reads
    ''' cboMetric.SelectedIndex and GetExternalIP reads cboExternalIp.Text. Show is called early so
    ''' the window is visible during the slow queries. The Finally block restores the cursor on
    ''' frmMain.
    ''' </summary>
    Private Sub frmNetworkInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Index 0 means the first refresh skips the per-adapter metric queries; only index 1
            ' runs NetworkMetrics.
            cboMetric.SelectedIndex = 0
            Me.Show()
            cboExternalIp.SelectedIndex = 0
            Wait(1)
            ' The handler is called directly with Nothing arguments; it never reads sender or e.
            cmdRefresh_Click(Nothing, Nothing)
            txtExternalIpv4.Text = GetExternalIPInfo(cboExternalIp.Text)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmNetworkInfo_Load", ex.Message, Erl())
        Finally
            MouseGo(frmMain)

        End Try
    End Sub

    Public Function GetIPv4Addresses() As String
        GetIPv4Addresses = ""
        Try
            SetStatus("Getting Internal IP Info...", Color.Yellow)
            ListView1.Items.Clear()
            Dim nics() As Net.NetworkInformation.NetworkInterface = Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()

            '"Type", "Status", "Name", "Description", "IP Address", "Gateway", "DNS", "Metric", "Speed")

            For Each adapter In nics
                ' Sub-items must be added in ListCol_e order, with Text as column 0. That gives
                ' eleven columns: type, status, name, description, IP, gateway, DNS, metric,
                ' speed, index and network type.
                Dim item As New ListViewItem()
                item.Text = adapter.NetworkInterfaceType.ToString
                item.SubItems.Add(ReturnString(adapter.OperationalStatus))
                item.SubItems.Add(ReturnString(adapter.Name))
                item.SubItems.Add(ReturnString(adapter.Description))

                'These next 2 convoluted lines are used to get the NEXT IP Address If there is one. This usually indicates an APIPA address and then 
                'a static IP on the same card.
                'https://stackoverflow.com/questions/46890100/add-secondary-ipv4-address-in-windows-programatically
                Dim lstIpv4 = adapter.GetIPProperties().UnicastAddresses.Where(Function(u) u.Address.AddressFamily = Net.Sockets.AddressFamily.InterNetwork).ToList()
                If lstIpv4.Count > 1 Then
                    ' Only IPv4 entries of UnicastAddresses are used here.
                    item.SubItems.Add(lstIpv4(1).Address.ToString() & "  /  " & lstIpv4(0).Address.ToString())
                Else
                    ' With no IPv4 entry, item(0) inside ReturnString throws. The exception is
                    ' caught and logged there, and the cell ends up empty.
                    item.SubItems.Add(ReturnString(lstIpv4, 0))
                End If

                ' An adapter with no gateway gets an empty cell in the same way, through the
                ' caught exception in ReturnString.
                item.SubItems.Add(ReturnString(adapter.GetIPProperties().GatewayAddresses, 0))
                ' Passing "" as the property makes ReturnString call ToString on the first item
                ' itself, because DnsAddresses holds IPAddress objects rather than wrappers with
                ' an Address property.
                item.SubItems.Add(ReturnString(adapter.GetIPProperties().DnsAddresses, 0, ""))

                ' Placeholder for the metric column, which NetworkMetrics fills in later.
                item.SubItems.Add("")
                item.SubItems.Add(ReturnMySpeed(adapter.Speed))
                Dim oIpv4Props = adapter.GetIPProperties().GetIPv4Properties()
                ' The IPv4 interface index is the value the PowerShell -InterfaceIndex queries
                ' need. It is left blank when GetIPv4Properties returns Nothing.
                item.SubItems.Add(If(oIpv4Props Is Nothing, "", oIpv4Props.Index.ToString()))
                item.SubItems.Add("")   'Network Type
                ListView1.Items.Add(item)

            Next

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetIPv4Addresses", ex.Message, Erl())
        Finally
            ' Runs even after a failure partway through, so the yellow status is always reset to
            ' the default colour.
            SetStatus("Finished Getting Internal IP Info.")

        End Try
        'https://www.dotnetnoob.com/2013/02/get-list-of-network-interfaces-with-ip.html
    End Function

    ''' <summary>
    ''' Table headers are hidden so that the standard output holds just the metric value. The
    ''' function's own return variable is passed to the runner to receive that output, and it is
    ''' trimmed only when the run reports success. Otherwise the result stays "N/A" unless the
    ''' runner has already written to it.
    ''' </summary>
    Public Function InterfaceMetric2(iIndex As Integer) As String
        InterfaceMetric2 = "N/A"
        Try
            Dim sPowerShellExe = "powershell"
            Dim sParameters = "Get-NetIPInterface -InterfaceIndex " & iIndex & " -AddressFamily IPv4 | Select InterfaceMetric | ft -hide"
            Dim sStdErr = ""
            If RunAndReturnResultOrError(sPowerShellExe, sParameters, InterfaceMetric2, sStdErr, True) Then
                InterfaceMetric2 = InterfaceMetric2.Trim
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "InterfaceMetric2", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Runs the same query through the PowerShell script helper and converts the trimmed text to an
    ''' Integer. It returns 0 if the run reports failure.
    ''' </summary>
    Public Function InterfaceMetric(NetworkCardIndex As Integer) As Integer
        InterfaceMetric = 0
        Try
            Dim sCmd As String = "Get-NetIPInterface -InterfaceIndex " & NetworkCardIndex & " -AddressFamily IPv4 | Select InterfaceMetric | ft -hide"
            Dim sResult As String = ""
            Dim sErr As String = ""
            If RunPowerShellScriptAndReturnResult(sCmd, sResult, sErr, True) Then
                InterfaceMetric = MakeZeroIfNull(sResult.Trim, "")
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "InterfaceMetric", ex.Message, Erl())
        End Try

    End Function

    ''' <summary>
    ''' Thresholds are tested from largest to smallest. Anything under one million is shown as a raw
    ''' figure, for example 9600 gives "9600 Bits/Sec". A negative speed gives "".
    ''' </summary>
    Private Function ReturnMySpeed(lSpeed As Long) As String
        ReturnMySpeed = ""
        Try
            ' Long / Long gives a Double, which is returned as is. 1,000,000,000 gives
            ' "1 Gig/Sec", 2,500,000,000 gives "2.5 Gig/Sec" and 100,000,000 gives "100 Meg/Sec".
            If lSpeed >= 1000000000 Then
                Return (lSpeed / 1000000000) & " Gig/Sec"
            End If
            If lSpeed >= 1000000 Then
                Return (lSpeed / 1000000) & " Meg/Sec"
            End If
            If lSpeed < 0 Then
                Return ""
            End If
            Return lSpeed & " Bits/Sec"
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReturnMySpeed", ex.Message, Erl())
        End Try

    End Function

    ''' <summary>
    ''' Uses late binding so that one helper can serve different collection types. Any iIndex of 0
    ''' or more reads item 0. The default of -1 falls through to the object's own ToString, which is
    ''' how enum and string values are shown. Any exception is logged and "" is returned.
    ''' </summary>
    Private Function ReturnString(oObject As Object, Optional iIndex As Integer = -1, Optional sProperty As String = "Address") As String
        ReturnString = ""
        Try
            If iIndex >= 0 Then
                'This .item(0).address is here just to get rid of the annoying (expand) that shows with an F8 over a ToString
                If sProperty = "Address" Then
                    ReturnString = (oObject.item(0)).address.ToString   'Only gets the first one
                Else
                    ReturnString = oObject.Item(0).ToString
                End If
                Exit Function
            End If
            If iIndex = -2 Then
                Dim iLast As Integer = (oObject.count - 1)
                For i = 0 To iLast
                    If i > 0 Then
                        ReturnString = ReturnString & ", "
                    End If
                    ReturnString = ReturnString & oObject.item(i).address.ToString
                Next
            End If
            ReturnString = oObject.ToString

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReturnString", ex.Message, Erl())
        End Try


    End Function

    ''' <summary>
    ''' Rows must be rebuilt first, because NetworkTypes and NetworkMetrics read status, IP and
    ''' index back from the rows that GetIPv4Addresses has just created.
    ''' </summary>
    Private Sub cmdRefresh_Click(sender As Object, e As EventArgs) Handles cmdRefresh.Click
        GetIPv4Addresses()
        GetExternalIP()
        NetworkTypes()
        If cboMetric.SelectedIndex = 1 Then
            NetworkMetrics()
        End If

    End Sub

    ''' <summary>
    ''' Every row gets a metric query, so this starts one PowerShell process per adapter and its
    ''' time grows with the adapter count.
    ''' </summary>
    Private Sub NetworkMetrics()
        Try
            MouseWait(Me)
            SetStatus("Getting Interface Metrics...", Color.Yellow)
            For Each XRow As ListViewItem In ListView1.Items
                Dim sConnected = XRow.SubItems(ListCol_e.OperationalStatus_e).Text
                Dim sGateWay = XRow.SubItems(ListCol_e.IP_e).Text
                Dim iIndex As Integer = MakeZeroIfNull(XRow.SubItems(ListCol_e.Index_e).Text, "")

                If sConnected = "Up" And Not sGateWay.Trim = "" And iIndex > 0 Then
                End If
                XRow.SubItems(ListCol_e.Metric_e).Text = InterfaceMetric2(iIndex)

            Next

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "NetworkMetrics", ex.Message, Erl())
        Finally
            SetStatus("Done Getting Interface Metrics")
            MouseGo(Me)

        End Try

    End Sub

    ''' <summary>
    ''' Gives the position of each sub-item in a row. Any change to the order of the Add calls in
    ''' GetIPv4Addresses must be mirrored here.
    ''' </summary>
    Private Enum ListCol_e
        NetworkInterfaceType_e = 0
        OperationalStatus_e
        Name_e
        Description_e
        IP_e
        Gate_e
        DNS_e
        Metric_e
        Speed_e
        Index_e
        Type_e
    End Enum


    ''' <summary>
    ''' Only rows whose status is "Up", whose IP column is not blank and whose index is above zero
    ''' are queried. All other rows keep the empty placeholder.
    ''' </summary>
    Private Sub NetworkTypes()
        Try
            MouseWait(Me)
            SetStatus("Getting Network Types...", Color.Yellow)
            For Each XRow As ListViewItem In ListView1.Items
                Dim sConnected = XRow.SubItems(ListCol_e.OperationalStatus_e).Text
                Dim sGateWay = XRow.SubItems(ListCol_e.IP_e).Text
                Dim iIndex As Integer = MakeZeroIfNull(XRow.SubItems(ListCol_e.Index_e).Text, "")

                If sConnected = "Up" And Not sGateWay.Trim = "" And iIndex > 0 Then
                    XRow.SubItems(ListCol_e.Type_e).Text = ReturnNetworkTypeFromIndex(iIndex)
                End If

            Next

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "NetworkTrypes", ex.Message, Erl())
        Finally
            SetStatus("Done Getting Network Types")
            MouseGo(Me)

        End Try

    End Sub

    ''' <summary>
    ''' Asks Get-NetConnectionProfile for the category of one interface with table headers hidden.
    ''' The output goes straight into the return value, which starts as "N/A".
    ''' </summary>
    Public Function ReturnNetworkTypeFromIndex(iIndex As Integer) As String
        'Enum NetworkCategory : Int32
        'Private Public  Domain
        ReturnNetworkTypeFromIndex = "N/A"
        Try
            Dim sPowerShellExe = "powershell"
            Dim sParameters = "Get-NetConnectionProfile -InterfaceIndex " & iIndex & " | select networkcategory | Format-Table -HideTableHeaders"
            Dim sStdErr = ""
            If RunAndReturnResultOrError(sPowerShellExe, sParameters, ReturnNetworkTypeFromIndex, sStdErr, True) Then
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReturnNetworkTypeFromIndex", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Setting "N/A" first means that if the lookup throws, the box shows "N/A" rather than a stale
    ''' address from an earlier refresh.
    ''' </summary>
    Private Sub GetExternalIP()
        Try
            SetStatus("Getting External IP...", Color.Yellow)
            txtExternalIpv4.Text = "N/A"
            txtExternalIpv4.Text = GetExternalIPInfo(cboExternalIp.Text)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetExternalIP", ex.Message, Erl())
        Finally
            SetStatus("Finished Getting External IP")
        End Try

    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Private Sub ListView1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListView1.ColumnClick
        ' Sorts by the clicked column index, which lines up with the ListCol_e positions.
        SortMyListViewByColumn(ListView1, e.Column, False, False)

    End Sub


    ''' <summary>
    ''' Builds a Set-NetConnectionProfile command for either the Public or the Private category and
    ''' runs it through Run64BitApp. It returns True only when that helper reports success.
    ''' </summary>
    Public Function SwitchNetworkProfile(iIndex As Integer, bSetProfileToPublic As Boolean) As Boolean
        SwitchNetworkProfile = False
        Dim sScriptFile As String = ""
        Dim sScript As String = ""
        Dim sPublicOrPrivate As String = ""

        Try
            If bSetProfileToPublic Then
                sPublicOrPrivate = "Public"
            Else
                sPublicOrPrivate = "Private"
            End If

            Dim sPowerShellExe = "powershell"

            'Set-NetConnectionProfile -InterfaceIndex 29 -NetworkCategory Public
            Dim sParameters = "Set-NetConnectionProfile -InterfaceIndex " & iIndex & " -NetworkCategory " & sPublicOrPrivate
            Dim sStdOut = ""
            If Run64BitApp(sPowerShellExe, sParameters, sStdOut) Then
                SwitchNetworkProfile = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "NetworkTrypes", ex.Message & sScript, Erl())

        End Try

    End Function

    ''' <summary>
    ''' After each successful switch, the whole list is rebuilt and the categories are queried again
    ''' so that the new category shows. It returns True if at least one selected row switched.
    ''' </summary>
    Private Function SwitchMySelectedProfilesNow(bSetProfileToPublic As Boolean) As Boolean
        SwitchMySelectedProfilesNow = False
        Try
            If ListView1.SelectedItems.Count > 0 Then
                For Each XRow As ListViewItem In ListView1.SelectedItems
                    Dim iIndex As Integer = MakeZeroIfNull(XRow.SubItems(ListCol_e.Index_e).Text, "")
                    If SwitchNetworkProfile(iIndex, bSetProfileToPublic) Then
                        GetIPv4Addresses()
                        NetworkTypes()
                        SwitchMySelectedProfilesNow = True
                    End If
                Next
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "mnuSwitchToPublic_Click", ex.Message, Erl())
        End Try

    End Function

    ''' <summary>
    ''' The Private and Public menu handlers differ only in the flag they pass.
    ''' </summary>
    Private Sub mnuSwitchToPrivate_Click(sender As Object, e As EventArgs) Handles mnuSwitchToPrivate.Click
        SwitchMySelectedProfilesNow(False)
    End Sub

    Private Sub mnuSwitchToPublic_Click(sender As Object, e As EventArgs) Handles mnuSwitchToPublic.Click
        SwitchMySelectedProfilesNow(True)
    End Sub

    Private Sub cboExternalIp_Click(sender As Object, e As EventArgs) Handles cboExternalIp.Click


    End Sub

    Private Sub ToolStripLabel1_Click(sender As Object, e As EventArgs) Handles ToolStripLabel1.Click
        ' Fetches only the external address again, using whichever service text is currently in
        ' cboExternalIp.
        GetExternalIP()

    End Sub

    ''' <summary>
    ''' Queries the category again for the selected rows only. It does not rebuild the rows and does
    ''' not apply the status, IP and index filter that NetworkTypes uses.
    ''' </summary>
    Private Sub RefreshThisLineToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshThisLineToolStripMenuItem.Click
        Try
            If ListView1.SelectedItems.Count > 0 Then
                MouseWait(Me)

                For Each XRow As ListViewItem In ListView1.SelectedItems
                    Dim iIndex As Integer = MakeZeroIfNull(XRow.SubItems(ListCol_e.Index_e).Text, "")
                    XRow.SubItems(ListCol_e.Type_e).Text = ReturnNetworkTypeFromIndex(iIndex)

                Next

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RefreshThisLineToolStripMenuItem_Click", ex.Message, Erl())
        Finally
            MouseGo(Me)

        End Try

    End Sub
End Class
