' Wraps lookups of the signed-in user name, user domain, computer name, network presence and DNS
' host name. Each function returns the value directly; on an exception it restores the cursor,
' shows the message captioned with the function's name and returns an empty string, or False for
' the network check, so callers never receive the exception.
Imports System.Net

Module MD_basNetwork

    Public Function GetUserName() As String
        Dim strUserName As String = ""
        Try
            strUserName = SystemInformation.UserName
            Return strUserName
        Catch ex As Exception
            GS_Cursors_Default()
            strUserName = ""
            MessageBox.Show(ex.Message, "GetUserName", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return strUserName
        End Try
    End Function

    Public Function GetuserDomaiName() As String
        Dim strUserName As String = ""
        Try
            strUserName = SystemInformation.UserDomainName
            Return strUserName
        Catch ex As Exception
            GS_Cursors_Default()
            strUserName = ""
            MessageBox.Show(ex.Message, "GetuserDomaiName", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return strUserName
        End Try
    End Function

    Public Function GetMachineName() As String
        Dim strComputername As String = ""
        Try
            strComputername = SystemInformation.ComputerName
            Return strComputername
        Catch ex As Exception
            GS_Cursors_Default()
            strComputername = ""
            MessageBox.Show(ex.Message, "GetMachineName", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return strComputername
        End Try
    End Function

    Public Function GetExistsNetworkAccess() As Boolean
        Dim blExistsNetworkAccess As Boolean
        Try
            ' SystemInformation.Network is True when a network connection is present; it does not
            ' test whether any server is reachable.
            blExistsNetworkAccess = SystemInformation.Network
            Return blExistsNetworkAccess
        Catch ex As Exception
            GS_Cursors_Default()
            blExistsNetworkAccess = False
            MessageBox.Show(ex.Message, "GetExistsNetworkAccess", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return blExistsNetworkAccess
        End Try
    End Function

    Public Function GetHostName() As String
        Dim strHostName As String = ""
        Try
            ' Dns.GetHostName gives the DNS host name, which can differ from the NetBIOS-style
            ' name GetMachineName returns through SystemInformation.ComputerName.
            strHostName = Dns.GetHostName()
            Return strHostName
        Catch ex As Exception
            GS_Cursors_Default()
            strHostName = ""
            MessageBox.Show(ex.Message, "GetHostName", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return strHostName
        End Try
    End Function
End Module
