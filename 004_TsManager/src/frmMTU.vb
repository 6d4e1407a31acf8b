' Finds the largest ping payload that reaches a public host without fragmenting, turns it into an
' MTU, and applies that MTU to selected adapters through netsh. cmdCheck_Click drives the search
' by calling PingMyAddress repeatedly. The size under test is passed through txtSize, which
' BuildUpString reads to build the payload. GetNetworkCards fills the list with each IPv4
' adapter's MTU, name and addresses, and is rerun after an MTU change.
Imports System.Net.NetworkInformation
Imports System.Text
Imports System.Math
Imports System.Management

Public Class frmMTU
    Dim msModuleName As String = "frmMTU"

    ''' <summary>
    ''' Sends one ping whose payload length is the number in txtSize and returns whether it came
    ''' back. A line with the size and the result, or the error text, goes on top of txtStatus so
    ''' the newest attempt shows first.
    ''' </summary>
    Private Function PingMyAddress() As Boolean
        Dim bRetValue As Boolean = False
        Dim sStatus As String = ""

        Try

            Dim sIpAddress As String = "www.yahoo.com"

            Dim pingSender As Ping = New Ping()


            Dim timeout As Long = 1000

            Dim buffer = BuildUpString("a")
            Dim pingBuffer As Byte() = Encoding.ASCII.GetBytes(buffer)

            Dim options = New PingOptions()
            ' With fragmenting forbidden, a packet too large for the path fails instead of being
            ' split, so a success means the size fits.
            options.DontFragment = True


            Dim reply As PingReply = pingSender.Send(sIpAddress, timeout, pingBuffer, options)


            sStatus = reply.Status.ToString

            bRetValue = (reply.Status = IPStatus.Success)

            txtStatus.Text = txtSize.Text & " - " & reply.Status.ToString & vbNewLine & txtStatus.Text

            ' Lets the form repaint between pings, since the whole scan runs on the UI thread.
            My.Application.DoEvents()

        Catch ex As Exception
            ' A send that fails (no name resolution, no network) gets its status line too.
            txtStatus.Text = txtSize.Text & " - " & ex.Message & vbNewLine & txtStatus.Text
        End Try

        Return bRetValue

    End Function
    ''' <summary>
    ''' Repeats the character as many times as the size box says, so the payload's byte count equals
    ''' the tested size. On an error it logs and returns an empty string.
    ''' </summary>
    Private Function BuildUpString(Optional sCharacter As String = "a") As String
        Dim sRetValue As String = ""

        Try
            Dim sTempValue As String = ""
            For i As Integer = 1 To MakeZeroIfNull(txtSize.Text, "")
                sTempValue = sTempValue & sCharacter
            Next
            sRetValue = sTempValue
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "BuildUpString", ex.Message, Erl())
        End Try

        Return sRetValue

    End Function
    Private Sub cmdCheck_Click(sender As Object, e As EventArgs) Handles cmdScan.Click

        txtStatus.Text = ""

        ' Coarse pass: steps down 10 bytes at a time until a ping succeeds. VB evaluates For
        ' bounds once, so writing txtSize inside the loop does not move them.
        For i As Integer = MakeZeroIfNull(txtInitial.Text, "") To MakeZeroIfNull(txtTo.Text, "") Step -10
            txtSize.Text = i
            If PingMyAddress() = True Then
                Exit For
            Else
                Continue For
            End If
        Next

        ' Fine pass upward: retries the working size and up to 10 larger ones, stopping at the
        ' first failure and leaving that size in txtSize.
        For i As Integer = MakeZeroIfNull(txtSize.Text, "") To MakeZeroIfNull(txtSize.Text, "") + 10
            txtSize.Text = i
            If PingMyAddress() = True Then
                Continue For
            Else
                Exit For
            End If
        Next

        Dim bThrough As Boolean = False
        ' Backs off one byte at a time, over at most 11 sizes, to the first size that succeeds.
        ' Example: with a start of 1500, sizes 1500 to 1480 fail and 1470 works. Sizes 1471 and
        ' 1472 work, and 1473 fails. Backing off, 1472 works again, so 1500 is shown.
        For i As Integer = MakeZeroIfNull(txtSize.Text, "") To MakeZeroIfNull(txtSize.Text, "") - 10 Step -1
            txtSize.Text = i
            If PingMyAddress() = True Then
                bThrough = True
                Exit For
            Else
                Continue For
            End If
        Next

        ' The payload size plus 28 bytes (20 for the IPv4 header, 8 for the ICMP header) gives the
        ' MTU, so a 1472-byte payload suggests an MTU of 1500. With no size through, none is shown.
        txtOptomized.Text = If(bThrough, CStr(MakeZeroIfNull(txtSize.Text, "") + 28), "")

    End Sub

    Private Sub GetNetworkCards()
        Try
            Dim adapters As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces()

            ListView1.Items.Clear()

            For Each networkAdaptor As NetworkInterface In adapters
                Dim li As ListViewItem = New ListViewItem()

                Dim properties As IPInterfaceProperties = networkAdaptor.GetIPProperties
                ' An interface without IPv4 (an IPv6 tunnel) throws on Windows when asked for it.
                If Not networkAdaptor.Supports(NetworkInterfaceComponent.IPv4) OrElse properties.GetIPv4Properties Is Nothing Then Continue For
                ' The first column holds the IPv4 MTU and the second the adapter name, which the
                ' menu handlers read back.
                li.Text = properties.GetIPv4Properties.Mtu.ToString
                li.SubItems.Add(networkAdaptor.Name)
                Dim sIP As String = ""
                ' DHCP adapters keep their leased address in DhcpIPAddress. Static ones keep a
                ' string array in IPAddress, which is joined with commas. A missing value shows as
                ' N/A.
                If properties.GetIPv4Properties.IsDhcpEnabled = True Then
                    sIP = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\services\Tcpip\Parameters\Interfaces\" & GetIdOfCard(networkAdaptor.Description), "DhcpIPAddress", "N/A").ToString()
                Else
                    Dim ar() As String = If(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\services\Tcpip\Parameters\Interfaces\" & GetIdOfCard(networkAdaptor.Description), "IPAddress", Nothing), {"N/A"})
                    For Each sTemp As String In ar
                        sIP = sIP & sTemp & ", "
                    Next
                    ' Drops the comma and space added after the last address.
                    sIP = sIP.Substring(0, sIP.Length - 2)
                End If
                li.SubItems.Add(sIP)


                ListView1.Items.Add(li)

            Next


        Catch ex As Exception
            ' An error stops the listing at the failing adapter, and rows added before it stay.
            WriteToErrorLog(msModuleName, "GetNetworkCards", ex.Message, Erl())
        End Try

    End Sub

    Private Function GetIdOfCard(AdaptorName As String) As String
        Dim sRetValue As String = ""
        Try

            ' Backslashes and single quotes are escaped so the description stays one WQL string
            ' literal.
            Dim sSafeName As String = If(AdaptorName, "").Replace("\", "\\").Replace("'", "\'")

            Dim mo As ManagementObjectSearcher
            mo = New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_NetworkAdapterConfiguration Where Description = '" & sSafeName & "'")

            If mo IsNot Nothing Then
                ' If several configurations share the description, the last SettingID wins. With
                ' no match the result stays empty.
                For Each moltem As ManagementObject In mo.Get()
                    sRetValue = ReturnString(moltem("SettingID"))
                Next
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetIdOfCard", ex.Message, Erl())
        End Try

        Return sRetValue

    End Function

    Private Sub frmMTU_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetNetworkCards()
    End Sub

    Private Sub SetMTUToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetMTUToolStripMenuItem.Click

        Try
            MouseWait(Me)

            If ListView1.SelectedItems.Count > 0 Then

                For Each item As ListViewItem In ListView1.SelectedItems

                    Dim sCardName As String = item.SubItems(1).Text

                    Dim iMtu As Integer
                    ' Nothing runs unless the optimized box holds a whole number, so a scan that
                    ' found no size leaves the adapter alone.
                    If Integer.TryParse(txtOptomized.Text, iMtu) Then
                        Dim info As New ProcessStartInfo()
                        ' Quotes are stripped from the name so it cannot end the quoted netsh
                        ' argument early.
                        info.Arguments = "interface ipv4 set subinterface """ & sCardName.Replace("""", "") & """ mtu=" & iMtu & " "
                        info.FileName = "netsh"
                        Process.Start(info)
                    End If
                    Wait(2)

                Next


                ' Reloads the list so the MTU column reflects the change.
                GetNetworkCards()

            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetMTUToolStripMenuItem_Click", ex.Message, Erl())
        Finally
            MouseGo(Me)
        End Try

    End Sub

    Private Sub cmdRefresh_Click(sender As Object, e As EventArgs) Handles cmdRefresh.Click
        GetNetworkCards()
    End Sub

    Private Sub CopyCardNameToClipboardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyCardNameToClipboardToolStripMenuItem.Click
        Try

            If ListView1.SelectedItems.Count > 0 Then
                ' Only the first selected row's name is copied.
                My.Computer.Clipboard.SetText(ListView1.SelectedItems(0).SubItems(1).Text)
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CopyCardNameToClipboardToolStripMenuItem_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdShowInDOS_Click(sender As Object, e As EventArgs) Handles cmdShowInDOS.Click
        Try
            Dim info As New ProcessStartInfo()
            ' /k keeps the console open after netsh prints its table.
            info.Arguments = "/k netsh interface ipv4 show subinterface "
            info.FileName = "cmd"
            Process.Start(info)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdShowInDOS_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdShowCommands_Click(sender As Object, e As EventArgs) Handles cmdShowCommands.Click
        frmMTUCommands.ShowDialog(Me)
    End Sub
End Class
