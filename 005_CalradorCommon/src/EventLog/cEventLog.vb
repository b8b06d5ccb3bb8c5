Namespace EventLog

''' <summary>
''' Wraps one event log source. All write methods do nothing unless the constructor finished every
''' step.
''' </summary>
Public Class cEventLog

	' Deklaration der Eventlog-Objekte
	Private APPLICATION_EVENTLOG As String
	Private APPLICATION_NAME As String

	Private _EventLogObject As System.Diagnostics.EventLog
	Public Property EventLogObject() As System.Diagnostics.EventLog
		Get
			Return _EventLogObject
		End Get
		Set(ByVal Value As System.Diagnostics.EventLog)
			_EventLogObject = Value
		End Set
	End Property


	Private _IsInitialized As Boolean = False
	Public Property IsInitialized() As Boolean
		Get
			Return _IsInitialized
		End Get
		Set(ByVal Value As Boolean)
			_IsInitialized = Value
		End Set
	End Property

	Sub New(ByVal psApplication As String, ByVal psLogname As String)

		Try
			APPLICATION_NAME = psApplication
			APPLICATION_EVENTLOG = psLogname

			' Wenn Eventlog-Quelle noch nicht existiert, anlegen
			If (System.Diagnostics.EventLog.SourceExists(APPLICATION_NAME, ".") = False) Then
				' Creating a source needs administrative rights. A failure is caught, leaving
				' IsInitialized False.
				System.Diagnostics.EventLog.CreateEventSource(APPLICATION_NAME, APPLICATION_EVENTLOG)
			End If

			' Erstelle EventLog-Objekt
			EventLogObject = New System.Diagnostics.EventLog(APPLICATION_EVENTLOG, ".", APPLICATION_NAME)
			' 16384 KB is a 16 MB maximum. This and the overflow policy change the whole log, not
			' just this source.
			EventLogObject.MaximumKilobytes = 16384
			' The day count applies only to OverwriteOlder, so with OverwriteAsNeeded it has no
			' effect.
			EventLogObject.ModifyOverflowPolicy(OverflowAction.OverwriteAsNeeded, 7)

			' This is reached only when every step above succeeded.
			IsInitialized = True

		Catch ex As Exception
			' do nothing
		End Try

	End Sub

	''' <summary>
	''' The error event type, indicating a significant problem the user should be aware of.
	''' </summary>
	Public Sub EntryError(ByVal psMessage As String)

		' Errors are swallowed so that logging never interrupts the caller.
		Try
			If (IsInitialized = True) Then
				' Entry text is the local time, a colon, a blank line, then the message. Event ID
				' and category are both 0.
				EventLogObject.WriteEntry(Now.ToString() + ": " + vbNewLine + vbNewLine + psMessage, EventLogEntryType.Error, 0, CType(0, Int16))
				' Close releases the log handle, and the next write opens it again.
				EventLogObject.Close()
			End If
		Catch ex As Exception
			' do nothing
		End Try

	End Sub

	''' <summary>
	''' The warning event type, indicating a problem that is not immediately significant, but that may signify conditions that could cause future problems.
	''' </summary>
	Public Sub EntryWarning(ByVal psMessage As String)

		Try
			If (IsInitialized = True) Then
				EventLogObject.WriteEntry(Now.ToString() + ": " + vbNewLine + vbNewLine + psMessage, EventLogEntryType.Warning, 0, CType(0, Int16))
				EventLogObject.Close()
			End If
		Catch ex As Exception
			' do nothing
		End Try

	End Sub

	''' <summary>
	''' The information event type, indicating a non-warning, non-error operation.
	''' </summary>
	Public Sub EntryInfo(ByVal psMessage As String)

		Try
			If (IsInitialized = True) Then
				EventLogObject.WriteEntry(Now.ToString() + ": " + vbNewLine + vbNewLine + psMessage, EventLogEntryType.Information, 0, CType(0, Int16))
				EventLogObject.Close()
			End If
		Catch ex As Exception
			' do nothing
		End Try

	End Sub

	''' <summary>
	''' A success audit event. This indicates a security event that occurs when an audited access attempt is successful (For example, logging on successfully).
	''' </summary>
	Public Sub EntrySuccess(ByVal psMessage As String)

		Try
			If (IsInitialized = True) Then
				EventLogObject.WriteEntry(Now.ToString() + ": " + vbNewLine + vbNewLine + psMessage, EventLogEntryType.SuccessAudit, 0, CType(0, Int16))
				EventLogObject.Close()
			End If
		Catch ex As Exception
			' do nothing
		End Try

	End Sub

	''' <summary>
	''' A failure audit event. This indicates a security event that occurs when an audited access attempt fails (For example, a failed attempt to open a file).
	''' </summary>
	Public Sub EntryFailure(ByVal psMessage As String)

		Try
			If (IsInitialized = True) Then
				EventLogObject.WriteEntry(Now.ToString() + ": " + vbNewLine + vbNewLine + psMessage, EventLogEntryType.FailureAudit, 0, CType(0, Int16))
				EventLogObject.Close()
			End If
		Catch ex As Exception
			' do nothing
		End Try

	End Sub

End Class
End Namespace
