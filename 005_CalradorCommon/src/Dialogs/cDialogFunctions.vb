' Builds open and save file dialogs preset from optional arguments, and shows a modal text input
' box whose result is returned as a string. Each dialog overload creates a new dialog and copies
' over only the arguments that are not empty strings, so an empty argument leaves the dialog's own
' default in place. The function returns the dialog without showing or disposing it. Each input
' box overload creates a new frmEVBEVIOInputBox and passes its arguments to the matching ReadData
' overload. That call blocks until the form closes.
Option Strict On
Option Explicit On

Imports System.Windows.Forms

Namespace Dialogs
Public Class cDialogFunctions

	Public Shared Function goCreateOpenFileDialog() As OpenFileDialog

		Dim cdlgFileOpen As New OpenFileDialog()

		Try
			goCreateOpenFileDialog = cdlgFileOpen
		Catch ex As Exception
			goCreateOpenFileDialog = cdlgFileOpen
		End Try

	End Function

	Public Shared Function goCreateOpenFileDialog(ByVal psFilter As String) As OpenFileDialog

		Dim cdlgFileOpen As New OpenFileDialog()

		Try
			' In Visual Basic a Nothing string compares equal to String.Empty, so both Nothing and
			' "" skip this assignment and keep the default filter.
			If psFilter <> String.Empty Then
				cdlgFileOpen.Filter = psFilter
			End If

			goCreateOpenFileDialog = cdlgFileOpen
		Catch ex As Exception
			' If assigning the filter throws, for example on a string that lacks
			' description|pattern pairs, the caller still gets the dialog with its default filter
			' and no exception.
			goCreateOpenFileDialog = cdlgFileOpen
		End Try

	End Function

	Public Shared Function goCreateOpenFileDialog(ByVal psFilter As String, ByVal psInitialDirectory As String) As OpenFileDialog

		Dim cdlgFileOpen As New OpenFileDialog()

		Try
			If psFilter <> String.Empty Then
				cdlgFileOpen.Filter = psFilter
			End If

			' The directory is set only after the filter, so an exception from the filter step
			' leaves the directory at its default.
			If psInitialDirectory <> String.Empty Then
				cdlgFileOpen.InitialDirectory = psInitialDirectory
			End If

			goCreateOpenFileDialog = cdlgFileOpen
		Catch ex As Exception
			goCreateOpenFileDialog = cdlgFileOpen
		End Try

	End Function

	Public Shared Function goCreateOpenFileDialog(ByVal sFilter As String, ByVal sInitialDirectory As String, ByVal sTitle As String) As OpenFileDialog
		Dim cdlgFileOpen As New OpenFileDialog()

		Try
			If sFilter <> String.Empty Then
				cdlgFileOpen.Filter = sFilter
			End If

			' Steps run in the order filter, directory, title, so a failure at one step leaves
			' every later property at its default.
			If sInitialDirectory <> String.Empty Then
				cdlgFileOpen.InitialDirectory = sInitialDirectory
			End If

			If sTitle <> String.Empty Then
				cdlgFileOpen.Title = sTitle
			End If

			goCreateOpenFileDialog = cdlgFileOpen
		Catch ex As Exception
			goCreateOpenFileDialog = cdlgFileOpen
		End Try
	End Function

	Public Shared Function goCreateSaveFileDialog() As SaveFileDialog
		Dim cdlgFileSave As New SaveFileDialog()

		Try
			goCreateSaveFileDialog = cdlgFileSave
		Catch ex As Exception
			goCreateSaveFileDialog = cdlgFileSave
		End Try
	End Function

	Public Shared Function goCreateSaveFileDialog(ByVal sFilter As String) As SaveFileDialog
		Dim cdlgFileSave As New SaveFileDialog()

		Try
			' As with open dialogs, an empty or Nothing filter keeps the save dialog's default
			' filter.
			If sFilter <> String.Empty Then
				cdlgFileSave.Filter = sFilter
			End If

			goCreateSaveFileDialog = cdlgFileSave
		Catch ex As Exception
			goCreateSaveFileDialog = cdlgFileSave
		End Try
	End Function

	Public Shared Function goCreateSaveFileDialog(ByVal sFilter As String, ByVal sInitialDirectory As String) As SaveFileDialog
		Dim cdlgFileSave As New SaveFileDialog()

		Try
			If sFilter <> String.Empty Then
				cdlgFileSave.Filter = sFilter
			End If

			If sInitialDirectory <> String.Empty Then
				cdlgFileSave.InitialDirectory = sInitialDirectory
			End If

			goCreateSaveFileDialog = cdlgFileSave
		Catch ex As Exception
			goCreateSaveFileDialog = cdlgFileSave
		End Try
	End Function

	Public Shared Function goCreateSaveFileDialog(ByVal sFilter As String, ByVal sInitialDirectory As String, ByVal sTitle As String) As SaveFileDialog
		Dim cdlgFileSave As New SaveFileDialog()

		Try
			If sFilter <> String.Empty Then
				cdlgFileSave.Filter = sFilter
			End If

			If sInitialDirectory <> String.Empty Then
				cdlgFileSave.InitialDirectory = sInitialDirectory
			End If

			If sTitle <> String.Empty Then
				cdlgFileSave.Title = sTitle
			End If

			goCreateSaveFileDialog = cdlgFileSave
		Catch ex As Exception
			goCreateSaveFileDialog = cdlgFileSave
		End Try
	End Function

	''' <summary>
	''' No default return value is passed, so Abort or closing the window returns an empty string.
	''' </summary>
	Public Shared Function gsShowInputBox(ByVal psPrompt As String, ByVal psTitle As String) As String
		Dim MyInputBox As New frmEVBEVIOInputBox
		Return MyInputBox.ReadData(psPrompt, psTitle)
	End Function

	''' <summary>
	''' Abort or closing the window returns psDefaultRetVal, because ReadData stores it as the
	''' result before the form is shown.
	''' </summary>
	Public Shared Function gsShowInputBox(ByVal psPrompt As String, ByVal psTitle As String, ByVal psDefaultRetVal As String) As String
		Dim MyInputBox As New frmEVBEVIOInputBox
		Return MyInputBox.ReadData(psPrompt, psTitle, psDefaultRetVal)
	End Function

	''' <summary>
	''' psDefaultInput only prefills the text box, and OK returns it if the user leaves it
	''' unchanged. Abort still returns psDefaultRetVal.
	''' </summary>
	Public Shared Function gsShowInputBox(ByVal psPrompt As String, ByVal psTitle As String, ByVal psDefaultRetVal As String, ByVal psDefaultInput As String) As String
		Dim MyInputBox As New frmEVBEVIOInputBox
		Return MyInputBox.ReadData(psPrompt, psTitle, psDefaultRetVal, psDefaultInput)
	End Function

End Class
End Namespace
