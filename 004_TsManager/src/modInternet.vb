Imports System.Net
Imports System.Text

Module modInternet
    Private msModuleName As String = "modInternet"
    Private msExternalIP As String = ""
    Private msExternalIpSiteUrl As String = ""
    Private msHoldForNow As String = ""
    Public Function GetExternalIPInfo(SiteOption As String) As String
        'just pass the site you want to use to try to get the external ip 
        Dim sRetVal As String = ""
        Try
            'this function does not seem to always work right.  We often get a timeout or a dropped connection.
            Dim sHold As String = ""

            If SiteOption = "Opt.1" Then
                msExternalIpSiteUrl = "https://ipapi.co/"
            Else
                msExternalIpSiteUrl = "http://www.spyber.com/"
            End If

            Dim T1 As New Threading.Thread(AddressOf LoadSiteContents2)
            T1.Start()

            While T1.IsAlive
                My.Application.DoEvents()
            End While

            ExtractTextFromWebSite(SiteOption)
            sRetVal = msExternalIP

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetExternalIPInfo", ex.Message, Erl())

        End Try

        Return sRetVal
    End Function
    Public Sub LoadSiteContents2()
        'exctacts the html from the web site.  Then the module locates in what it found.
        Dim sHold As String = ""

        Try
            'needed to get the site to not just turn down the request
            Using wc = New WebClient()
                ServicePointManager.Expect100Continue = True
                ServicePointManager.SecurityProtocol = ServicePointManager.SecurityProtocol Or SecurityProtocolType.Tls12
                ServicePointManager.ServerCertificateValidationCallback = AddressOf ValidateRemoteCertificate
                Dim webData As Byte() = wc.DownloadData(msExternalIpSiteUrl)
                Dim utf8 As UTF8Encoding = New UTF8Encoding()
                msHoldForNow = utf8.GetString(webData)

            End Using

        Catch ex As Exception
            msHoldForNow = ""
            msExternalIP = ""
            WriteToErrorLog(msModuleName, "LoadSiteContents", ex.Message, Erl())

        End Try

    End Sub

    Public Function ValidateRemoteCertificate(sender As Object, certificate As Object, chain As Object, sslPolicyErrors As Object, Optional Object1 As Object = Nothing, Optional Object2 As Object = Nothing, Optional Object3 As Object = Nothing, Optional Object4 As Object = Nothing, Optional Object5 As Object = Nothing, Optional Object6 As Object = Nothing) As Boolean
        Return CType(sslPolicyErrors, System.Net.Security.SslPolicyErrors) = System.Net.Security.SslPolicyErrors.None
    End Function


    Private Function ExtractTextFromWebSite(SiteOption As String) As String
        'This function will look for the IP 
        Dim sRetVal As String = ""

        Try
            If SiteOption = "Opt.1" Then
                'can either be v3 or v2
                sRetVal = ExtractFromSpyder(msHoldForNow)

            Else
                'going to use this to try to deal with all.  No way to stop it now until we work with Google to stop us.
                sRetVal = ExtractFromSpyder(msHoldForNow)

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ExtractTextFromWebSite", ex.Message, Erl())

        End Try

        Return sRetVal
    End Function

    Private Function ExtractFromFirstChoice(sHold As String) As Boolean
        Dim bRetVal As Boolean = False

        Try
            Dim iAt As Integer = InStr(sHold, "IP Address</td>")
            iAt = InStr(iAt, sHold, "<td") + 1 ' greater than sign is next then comes the information we want
            iAt = InStr(iAt, sHold, ">") 'yippy so it get it to this part of the string
            'got the start, now get the end.  Then get only the characters between the two
            Dim iEnd As Integer = InStr(iAt + 1, sHold, "</td>") - 1

            'ummm, dealing with array
            msExternalIP = sHold.Substring(iAt, iEnd - iAt).Trim()
            bRetVal = True


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ExtractFromSpyder", ex.Message, Erl())

        End Try

        Return bRetVal
    End Function
    Private Function ExtractFromSpyder(sHold As String) As Boolean
        Dim bRetVal As Boolean = False
        Try
            'https://ipapi.co/
            Dim iAt As Integer = InStr(sHold, "data-ip=") + 8 'tHis site changed June 2025 ==================
            Dim iEnd As Integer = InStr(iAt + 1, sHold, ">") - 1
            msExternalIP = sHold.Substring(iAt, iEnd - iAt).Trim()
            ' got a first and last double quote so take those off as well by replacing them with nth
            msExternalIP = msExternalIP.Replace("""", "")
            bRetVal = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ExtractFromSpyder", ex.Message, Erl())

        End Try

        Return bRetVal
    End Function

End Module
