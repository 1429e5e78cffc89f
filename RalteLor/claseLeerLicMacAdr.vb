Imports System.Net.NetworkInformation

''' <summary>
''' Gives this PC's licence id: the last 6 hex digits of its first network card's address.
''' </summary>
Public Class claseLeerLicMacAdr
    Public Sub Leer_LicenciaMac()
        mLicPc = ""
        For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces
            Dim strMac As String = nic.GetPhysicalAddress.ToString
            If nic.NetworkInterfaceType <> NetworkInterfaceType.Loopback AndAlso strMac.Length >= 6 Then
                mLicPc = strMac.Substring(strMac.Length - 6)
                Exit For
            End If
        Next
    End Sub
End Class
