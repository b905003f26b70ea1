' Finds the machine's public IP address. It asks up to three plain-HTTP lookup services in turn
' and returns the first reply that parses as an IP address, or an empty string if none does.
Imports System.Net
Imports System.IO

Module modDDNS

    Public Function WhatsmyIP() As String
        ' With errors resumed, a failed request or read does not throw, so pIP is not refreshed
        ' with a valid reply, the check below fails and the next service is tried.
        On Error Resume Next

        Dim pIP As String = ""

        'Try servidor 1 - www.dnsomatic.com
        Dim vRequest As HttpWebRequest = HttpWebRequest.Create("http://myip.dnsomatic.com")
        ' Caps the wait in GetResponse at five seconds for each service.
        vRequest.Timeout = 5000

        Dim vResponse As HttpWebResponse = vRequest.GetResponse
        Dim sr As StreamReader = New StreamReader(vResponse.GetResponseStream)

        pIP = sr.ReadToEnd()
        sr.Close()
        vResponse.Close()
        If ValidarIP(pIP) Then Return pIP


        'Try servidor 2 - ifconfig.me
        vRequest = HttpWebRequest.Create("http://ifconfig.me/ip")
        vRequest.Timeout = 5000

        vResponse = vRequest.GetResponse
        sr = New StreamReader(vResponse.GetResponseStream)

        pIP = sr.ReadToEnd()
        sr.Close()
        vResponse.Close()
        If ValidarIP(pIP) Then Return pIP

        'Try servidor 3 - icanhazip.com
        vRequest = HttpWebRequest.Create("http://icanhazip.com")
        vRequest.Timeout = 5000

        vResponse = vRequest.GetResponse
        sr = New StreamReader(vResponse.GetResponseStream)

        pIP = sr.ReadToEnd()
        sr.Close()
        vResponse.Close()
        If ValidarIP(pIP) Then Return pIP

        'End of it 
        Return ""

    End Function

    Public Function ValidarIP(myip As String) As Boolean
        Try
            ' Accepts IPv4 or IPv6 text; any parse failure, including a null string, turns into
            ' False.
            System.Net.IPAddress.Parse(myip)
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
End Module
