' Wraps the eSellerate COM control. Each public routine creates its own eSeller through
' CreateObject and makes one engine call with the module-level IDs. It then turns the numeric
' result into a message box or a return value. SerialNumber reads and writes the settings store
' directly. Purchase_Solrora saves the serial the engine returns, Activate_Solrora sends the
' stored serial for activation, and IsRegistered validates it through CheckRegistration. Set
' IsPreview before purchasing or updating, because Preview_ID stays Nothing until then.
#Region " Imports "

Imports ESELLERATECONTROL350Lib
Imports System.Runtime.InteropServices
#End Region

Public Module modESellerate

#Region " Activate_Solrora "
	Public Sub Activate_Solrora()
		' eSellerate eSeller
		'########################################################################
		' This must be damned near the worst most convoluted method
		' to get some info; but that's how eSellerate does it
		Dim eSel As eSeller = CType(CreateObject("eSellerateControl.350", ""), eSeller)
		Dim obObject As Object
		' Assigning to SerialNumber calls its setter, so when no serial exists, "Unregistered" is
		' written to the settings store here.
		SerialNumber = GetSetting(Application.ProductName, "Options", "SerialNumber", "Unregistered")
		' The message box result is discarded; the next line overwrites obObject with the engine's
		' code.
		obObject = MsgBox("In this sample application, product activation occurs at purchase and update. So manual activation isn't required. It 's included here simply to illustrate the feature.", MsgBoxStyle.ApplicationModal, "Note")
		obObject = eSel.ManualActivateSerialNumber(Pub_ID, Act_ID, SerialNumber, Application.ProductName, "")

		' Codes -3 and -1, and any code not listed, end the routine without a message. Only 0
		' saves anything.
		Select Case obObject
			Case -3
			Case -2
				MsgBox("The eSellerate Purchase engine was not found!!")
			Case -1
			Case -25000
				obObject = MsgBox("Product activation for " & App_Name & "failed. Please contact the makers of " & _
						  App_Name & "for further information.\n\n(Error = -25000)", MsgBoxStyle.Exclamation, "Error")
			Case -25001
				obObject = MsgBox("Product activation for " & App_Name & "failed. Our server may not have finished processing your order yet. Please recheck your serial number and try again in a few minutes.\n\n(Error = -25001", MsgBoxStyle.Exclamation, "Error")
			Case -25002
				obObject = MsgBox("Product activation for " & App_Name & "failed. Please contact the makers of " & App_Name & "for further information.\n\n(Error = -25002)", _
				MsgBoxStyle.Exclamation, "Error")
			Case -25003
				obObject = MsgBox("Product activation for " & App_Name & "failed. Please contact the makers of " & App_Name & "for further information.\n\n(Error = -25003)", _
				MsgBoxStyle.Exclamation, "Error")
			Case -25004
				obObject = MsgBox("Product activation for " & App_Name & "failed. Please contact the makers of " & App_Name & "for further information.\n\n(Error = -25004)", _
				MsgBoxStyle.Exclamation, "Error")
			Case -25005
				obObject = MsgBox("Product activation for " & App_Name & "failed. " & App_Name & "has already been registered on another computer. Please contact the makers of " & App_Name & "for further information.\n\n(Error = -25005", MsgBoxStyle.Exclamation, "Error")
			Case -25009
				obObject = MsgBox("Product activation for " & App_Name & "failed. " & App_Name & "has already been registered on another computer. Please contact the makers of " & App_Name & "for further information.\n\n(Error = -25009", MsgBoxStyle.Exclamation, "Error")
			Case 0
				' A success code writes the same serial back to the settings store.
				SaveSetting(Application.ProductName, "Options", "SerialNumber", SerialNumber)
		End Select

		eSel = Nothing
	End Sub
#End Region

#Region " CheckRegistration "
	''' <summary>
	''' An empty or "Unregistered" serial never reaches the engine and returns False. Otherwise the
	''' serial must score above 0 in ValidateSerialNumber and also start with Prefix. A serial that
	''' validates but lacks the prefix falls through to return False.
	''' </summary>
	Public Function CheckRegistration(ByVal SerialNum As String) As Boolean
		' eSellerate eSeller
		'########################################################################
		Dim blnValid As Boolean = False
		Dim esel As eSeller = CType(CreateObject("eSellerateControl.350", ""), eSeller)
		Dim ver As Integer

		If SerialNum = "Unregistered" Or SerialNum = "" Then
			ver = 0
		Else
			ver = esel.ValidateSerialNumber(SerialNum, "", "", "")
			If ver > 0 Then
				If SerialNum.StartsWith(Prefix) Then
					' This goes through the SerialNumber setter, so a valid serial is saved to the
					' settings store.
					SerialNumber = SerialNum
					Return True
				End If
			Else
				Return False
			End If
		End If

		esel = Nothing
		Return blnValid
	End Function
#End Region

#Region " IsRegistered "
	Public Function IsRegistered() As Boolean
		' Each call rereads the stored serial and, when it is non-empty, creates a new COM object
		' to validate it.
		Return CheckRegistration(SerialNumber)
	End Function
#End Region

#Region " Purchase_Solrora "
	''' <summary>
	''' Returns True only on engine code 0. Codes not listed reach the end without a Return and
	''' yield the Boolean default, False.
	''' </summary>
	Public Function Purchase_Solrora() As Boolean
		' eSellerate eSeller
		'########################################################################
		Dim eSel As eSeller = CType(CreateObject("eSellerateControl.350", ""), eSeller)
		Dim obObject As Object
		Dim nSNC As Object

		obObject = eSel.Purchase(Pub_ID, ESell_ID, _
		 Preview_ID, Error_URL, "", "", _
		  0, "", "", "", Act_ID, "")

		Select Case obObject
			Case -3
				Return False
			Case -2
				MsgBox("The eSellerate Purchase engine was not found!!")
				Return False
			Case -1
				Return False
			Case -25000
				obObject = MsgBox("Product activation for " & App_Name & "failed. Please contact the makers of " & App_Name & "for further information.\n\n(Error = -25000)", MsgBoxStyle.Exclamation, "Error")
				Return False
			Case -25001
				obObject = MsgBox("Product activation for " & App_Name & "failed. Our server may not have finished processing your order yet. Please recheck your serial number and try again in a few minutes.\n\n(Error = -25001", MsgBoxStyle.Exclamation, "Error")
				Return False
			Case -25002
				obObject = MsgBox("Product activation for " & App_Name & "failed. Please contact the makers of " & App_Name & "for further information.\n\n(Error = -25002)", _
				MsgBoxStyle.Exclamation, "Error")
				Return False
			Case -25003
				obObject = MsgBox("Product activation for " & App_Name & "failed. Please contact the makers of " & App_Name & "for further information.\n\n(Error = -25003)", _
			   MsgBoxStyle.Exclamation, "Error")
				Return False
			Case -25004
				obObject = MsgBox("Product activation for " & App_Name & "failed. Please contact the makers of " & App_Name & "for further information.\n\n(Error = -25004)", _
			   MsgBoxStyle.Exclamation, "Error")
				Return False
			Case -25005
				obObject = MsgBox("Product activation for " & App_Name & "failed. " & App_Name & "has already been registered on another computer. Please contact the makers of " & App_Name & "for further information.\n\n(Error = -25005", MsgBoxStyle.Exclamation, "Error")
				Return False
			Case -25009
				obObject = MsgBox("Product activation for " & App_Name & "failed. " & App_Name & "has already been registered on another computer. Please contact the makers of " & App_Name & "for further information.\n\n(Error = -25009", MsgBoxStyle.Exclamation, "Error")
				Return False
			Case 0
				' The serial count itself is passed as the index to GetSerialNumber.
				nSNC = eSel.GetSerialNumberCount
				' Saving the purchased serial here lets IsRegistered and Activate_Solrora find it
				' later.
				SerialNumber = eSel.GetSerialNumber(nSNC)
				Return True
		End Select

		eSel = Nothing
	End Function
#End Region

#Region " Preview_ID "
	''' <summary>
	''' Passed to both Purchase and CheckForUpdate; it is set only by the IsPreview setter.
	''' </summary>
	Private Preview_ID As String
#End Region

#Region " IsPreview "
	Private _Preview As Boolean
	''' <summary>
	''' Setting this also sets Preview_ID, which Purchase_Solrora and Update_Solrora send to the
	''' engine.
	''' </summary>
	Public Property IsPreview() As Boolean
		Get
			Return _Preview
		End Get
		Set(ByVal Value As Boolean)
			_Preview = Value
			If Value Then
				Preview_ID = "YOUR-PREVIEW-ID"
			Else
				Preview_ID = ""
			End If
		End Set
	End Property
#End Region

#Region " SerialNumber "
	''' <summary>
	''' There is no in-memory cache; every get reads the settings store. The default "" differs from
	''' the "Unregistered" default used elsewhere, but CheckRegistration rejects both.
	''' </summary>
	Public Property SerialNumber() As String
		Get
			Return GetSetting(Application.ProductName, "Options", "SerialNumber", "")
		End Get
		Set(ByVal Value As String)
			SaveSetting(Application.ProductName, "Options", "SerialNumber", Value)
		End Set
	End Property
#End Region

#Region " Update_Solrora "
	''' <summary>
	''' Asks the engine whether an update exists. On code 0 it takes a file location, again using
	''' the count as the index, and hands it to LaunchUpdate with this program's executable path.
	''' Every other code ends silently, except -2, which shows a message.
	''' </summary>
	Public Sub Update_Solrora()
		' eSellerate eSeller
		'########################################################################
		Dim eSel As eSeller = CType(CreateObject("eSellerateControl.350", ""), eSeller)
		Dim nFLC As Object
		Dim obObject As Object
		Dim strFL As Object
		Dim strStartPath As String
		Dim obLaunch As Object

		'Call check for update method to determine if an update is available.
		obObject = eSel.CheckForUpdate(Pub_ID, ESell_ID, _
		Preview_ID, Error_URL, "", "", _
		0, "", "", "", "", "")

		Select Case obObject
			Case -3
			Case -2
				MsgBox("The eSellerate Purchase engine was not found!!")
			Case -1
			Case 0
				nFLC = eSel.GetFileLocationCount
				strFL = eSel.GetFileLocation(nFLC)
				' The running executable's path is what LaunchUpdate receives alongside the update
				' file location.
				strStartPath = Application.ExecutablePath
				obLaunch = eSel.LaunchUpdate(CStr(strFL), strStartPath)
				eSel = Nothing
		End Select

		eSel = Nothing
	End Sub
#End Region

	Private Declare Ansi Function GetModuleFileName Lib "kernel32" Alias "GetModuleFileNameA" (ByVal hModule As Integer, ByVal lpFileName As String, ByVal nSize As Integer) As Integer
	''' <summary>
	''' These fixed values are the identifiers sent with every engine call in this module.
	''' </summary>
	Private Pub_ID As String = "YOUR-PUBLISHER-ID"
	''' <summary>
	''' Act_ID is sent to both ManualActivateSerialNumber and Purchase.
	''' </summary>
	Private Act_ID As String = ""
	Private Serial_Number As String = "Unregistered"
	Private ESell_ID As String = "YOUR-ESELLERATE-ID"
	Private Error_URL As String = "http://vendor.example/support/"
	''' <summary>
	''' CheckRegistration accepts only serials that begin with this text, even when the engine
	''' validates them.
	''' </summary>
	Private Prefix As String = "MEDIBA3"
	''' <summary>
	''' Used only inside the error messages shown to the user.
	''' </summary>
	Private App_Name As String = "Solrora"
End Module
