''' <summary>
''' Wraps lookups of the current user name, user domain, computer name, DNS host name and network
''' presence so that callers never receive an exception. On any failure each function calls
''' GS_Cursors_Default, shows the error text in a dialog titled with the function's name, and
''' returns an empty string or False. The functions share no state and can be called in any order.
''' </summary>
Module MD_basNetwork

    '*== GetUserName ===========================================================================================
    '標準：SystemInformation.UserName
    Public Function GetUserName() As String
        Try
            Return SystemInformation.UserName
        Catch ex As Exception
            GS_Cursors_Default()
            ' The return value is assigned before the dialog, so the caller gets an empty string
            ' once the user dismisses it.
            GetUserName = ""
            MessageBox.Show(ex.Message, "GetUserName", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    '*== GetuserDomaiName =======================================================================================
    '標準:SystemInformation.UserDomainName
    Public Function GetuserDomaiName() As String
        Try
            Return SystemInformation.UserDomainName
        Catch ex As Exception
            GS_Cursors_Default()
            GetuserDomaiName = ""
            MessageBox.Show(ex.Message, "GetuserDomaiName", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    '*== GetMachineName ========================================================================================
    '標準：SystemInformation.ComputerName
    Public Function GetMachineName() As String
        Try
            ' ComputerName is the NetBIOS name, which can differ from the DNS host name returned
            ' by GetHostName.
            Return SystemInformation.ComputerName
        Catch ex As Exception
            GS_Cursors_Default()
            GetMachineName = ""
            MessageBox.Show(ex.Message, "GetMachineName", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    '*== GetExistsNetworkAccess ================================================================================
    '標準：SystemInformation.Network
    Public Function GetExistsNetworkAccess() As Boolean
        Try
            Return SystemInformation.Network
        Catch ex As Exception
            GS_Cursors_Default()
            ' A False result does not tell a failed lookup apart from an absent network
            ' connection.
            GetExistsNetworkAccess = False
            MessageBox.Show(ex.Message, "GetExistsNetworkAccess", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    '*== GetHostName ===========================================================================================
    '標準：System.Net.Dns.GetHostName
    Public Function GetHostName() As String
        Try
            ' Dns.GetHostName can throw SocketException when the local host name cannot be
            ' resolved, and the catch turns that into an empty string.
            Return System.Net.Dns.GetHostName()
        Catch ex As Exception
            GS_Cursors_Default()
            GetHostName = ""
            MessageBox.Show(ex.Message, "GetHostName", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

End Module
