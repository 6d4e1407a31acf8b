' Lists the printers reported by WMI into ListView1 each time the form loads. Each row shows the
' printer's name, its port, and whether it is online or offline, and the default printer's row is
' bold. The query results are read one printer at a time inside a Try block. The searcher and the
' collection are disposed in Finally, including when an exception ends the loop early.
Imports System.Management

Public Class frmPrinterPorts
    Dim msModuleName As String = "frmPrinterPorts"

    Private Sub GetMyPrinters()
        Dim searcher As ManagementObjectSearcher = Nothing
        Dim collection As ManagementObjectCollection = Nothing
        Try
            Dim manage As ManagementObject

            ' The WQL query returns every property of each printer; the loop reads Name, Default,
            ' PortName and WorkOffline by name.
            searcher = New ManagementObjectSearcher("Select * from Win32_Printer")
            collection = searcher.Get

            ListView1.Items.Clear()

            For Each manage In collection
                ' Printers whose name is blank or only whitespace are skipped, so no empty rows
                ' are added.
                If manage("Name").ToString.Trim() <> "" Then
                    Dim sName As String = manage("Name").ToString
                    Dim bDefault As Boolean = CBool(manage("Default"))
                    Dim sPort As String = CStr(manage("PortName"))
                    ' WorkOffline is judged by its text: only "true", in any letter case, marks
                    ' the printer offline.
                    Dim bWorkOffline As Boolean = manage("WorkOffline").ToString.ToLower.Equals("true")

                    Dim lvi As New ListViewItem

                    ' Set item text
                    lvi.Text = sName
                    ' The sub-items use the item's style, so the bold font marks the default
                    ' printer's whole row and not just its name.
                    lvi.UseItemStyleForSubItems = True

                    ' Set default printer
                    If bDefault Then
                        lvi.Font = New Font(ListView1.Font, FontStyle.Bold)

                    Else
                        lvi.Font = New Font(ListView1.Font, FontStyle.Regular)
                    End If

                    ' Add subitem
                    lvi.SubItems.Add(sPort)

                    ' Online / Offline
                    If bWorkOffline Then
                        lvi.SubItems.Add("Offline")
                    Else
                        lvi.SubItems.Add("Online")
                    End If

                    ' Add to listview control
                    ListView1.Items.Add(lvi)

                End If
            Next

        Catch ex As Exception
            ' Any error stops the listing, so rows already added stay in the list.
            WriteToErrorLog(msModuleName, "cmdFindPrinters_Click", ex.Message, Erl)

        Finally
            If collection IsNot Nothing Then collection.Dispose()
            If searcher IsNot Nothing Then searcher.Dispose()
        End Try
    End Sub

    Private Sub frmPrinterPorts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The list is cleared first, so reloading replaces the rows rather than appending to them.
        GetMyPrinters()
    End Sub
End Class
