' Tracks a 30-day trial. DemoStart keeps the first-run date in the per-user settings store under
' the product name. DaysLeft counts the days from today to 30 days after that date, but only while
' modESellerate.IsRegistered reports no valid serial.
#Region " Imports "
Option Strict On
Imports System.Data.OleDb
#End Region

Module modDemo
#Region " DaysLeft "
	''' <summary>
	''' Both branches give the days from today to the trial end, so past expiry the result is
	''' negative. A start 10 days ago gives 20, and one 35 days ago gives -5. A registered copy
	''' returns numDays, which is never assigned and so stays 0.
	''' </summary>
	Public Function DaysLeft() As Integer
		Dim numDays As Int32
		Dim dateStart, dateNow As Date

		dateNow = Now.Date
		dateStart = DemoStart
		If Not modESellerate.IsRegistered Then
			If dateStart.Date.AddDays(30) >= dateNow.Date Then
				Return dateStart.Date.AddDays(30).Subtract(dateNow).Days
			Else
				Return dateStart.Date.AddDays(30).Subtract(dateNow).Days
			End If
		Else
			Return numDays
		End If

	End Function
#End Region

#Region " DemoStart "
	Public Property DemoStart() As DateTime
		Get
			Dim dateStart, dateNow As DateTime
			Dim strStart As String

			' When nothing is stored yet, the default is today's date, so the first read counts as
			' a first run.
			strStart = GetSetting(Application.ProductName, "Options", "DemoStart", CStr(Now.Date))
			dateStart = CDate(strStart)
			dateNow = Now
			' The date is saved only when the stored value equals today, which includes the first
			' run. Later days read back the saved date unchanged.
			If dateStart = dateNow.Date Then
				SaveSetting(Application.ProductName, "Options", "DemoStart", CStr(Now.Date))
				strStart = GetSetting(Application.ProductName, "Options", "DemoStart", CStr(Now.Date))
				dateStart = CDate(strStart)
				Return dateStart
			Else
				strStart = GetSetting(Application.ProductName, "Options", "DemoStart", CStr(Now.Date))
				dateStart = CDate(strStart)
				Return dateStart
			End If
		End Get
		Set(ByVal Value As DateTime)
			' The date is kept as text from CStr and parsed again with CDate on each read.
			SaveSetting(Application.ProductName, "Options", "DemoStart", CStr(Value))
		End Set
	End Property
#End Region

End Module
