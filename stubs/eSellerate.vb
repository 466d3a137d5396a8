' STAND-IN for the eSellerate purchase engine (COM ProgID eSellerateControl.350, type library
' ESELLERATECONTROL350Lib), a billing and licence service that is not rebuilt here. It declares the
' members modESellerate calls and answers as an unpaid copy: no purchase is made, no serial number
' validates and the licence server refuses every activation. No update is ever found.
Imports System.Runtime.InteropServices

Namespace Global.ESELLERATECONTROL350Lib

    Public Interface eSeller
        Function Purchase(ByVal publisherID As String, ByVal eSellerID As String, ByVal previewID As String, ByVal errorURL As String, ByVal a As String, ByVal b As String, ByVal c As Integer, ByVal d As String, ByVal e As String, ByVal f As String, ByVal activationID As String, ByVal g As String) As Integer
        Function GetSerialNumberCount() As Integer
        Function GetSerialNumber(ByVal index As Integer) As String
        Function ValidateSerialNumber(ByVal serialNumber As String, ByVal a As String, ByVal b As String, ByVal c As String) As Integer
        Function ManualActivateSerialNumber(ByVal publisherID As String, ByVal activationID As String, ByVal serialNumber As String, ByVal productName As String, ByVal a As String) As Integer
        Function CheckForUpdate(ByVal publisherID As String, ByVal eSellerID As String, ByVal previewID As String, ByVal errorURL As String, ByVal a As String, ByVal b As String, ByVal c As Integer, ByVal d As String, ByVal e As String, ByVal f As String, ByVal g As String, ByVal h As String) As Integer
        Function GetFileLocationCount() As Integer
        Function GetFileLocation(ByVal index As Integer) As String
        Function LaunchUpdate(ByVal fileLocation As String, ByVal startPath As String) As Integer
    End Interface

    <ProgId("eSellerateControl.350")>
    Public Class eSellerateControl
        Implements eSeller

        ''' <summary>The buyer always cancels: -1.</summary>
        Public Function Purchase(ByVal publisherID As String, ByVal eSellerID As String, ByVal previewID As String, ByVal errorURL As String, ByVal a As String, ByVal b As String, ByVal c As Integer, ByVal d As String, ByVal e As String, ByVal f As String, ByVal activationID As String, ByVal g As String) As Integer Implements eSeller.Purchase
            Return -1
        End Function

        Public Function GetSerialNumberCount() As Integer Implements eSeller.GetSerialNumberCount
            Return 0
        End Function

        Public Function GetSerialNumber(ByVal index As Integer) As String Implements eSeller.GetSerialNumber
            Return ""
        End Function

        ''' <summary>No serial number is valid: 0.</summary>
        Public Function ValidateSerialNumber(ByVal serialNumber As String, ByVal a As String, ByVal b As String, ByVal c As String) As Integer Implements eSeller.ValidateSerialNumber
            Return 0
        End Function

        ''' <summary>The licence server refuses: -25000.</summary>
        Public Function ManualActivateSerialNumber(ByVal publisherID As String, ByVal activationID As String, ByVal serialNumber As String, ByVal productName As String, ByVal a As String) As Integer Implements eSeller.ManualActivateSerialNumber
            Return -25000
        End Function

        ''' <summary>No update is available: -1.</summary>
        Public Function CheckForUpdate(ByVal publisherID As String, ByVal eSellerID As String, ByVal previewID As String, ByVal errorURL As String, ByVal a As String, ByVal b As String, ByVal c As Integer, ByVal d As String, ByVal e As String, ByVal f As String, ByVal g As String, ByVal h As String) As Integer Implements eSeller.CheckForUpdate
            Return -1
        End Function

        Public Function GetFileLocationCount() As Integer Implements eSeller.GetFileLocationCount
            Return 0
        End Function

        Public Function GetFileLocation(ByVal index As Integer) As String Implements eSeller.GetFileLocation
            Return ""
        End Function

        Public Function LaunchUpdate(ByVal fileLocation As String, ByVal startPath As String) As Integer Implements eSeller.LaunchUpdate
            Return -1
        End Function
    End Class

End Namespace
