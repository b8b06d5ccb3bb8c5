' Builds and shows a modal message box describing a caught exception. The message combines the
' caller's procedure name with the file, module, method and line of the deepest stack frame stored
' in the exception. It also lists the exception message and source, the Windows user and the
' computer name. The two overloads differ only in the application-login line: one always shows
' "N/A", the other shows a given user name in upper case. Errors raised while building or showing
' the message are caught and discarded, so the caller gets no exception back.
Option Explicit On
Imports System.Reflection

Namespace Exceptions
    ''' <summary>
    ''' Enthält Ausnahmebehandlungen
    ''' </summary>
    ''' <remarks></remarks>
    Public Class cEvbevioExceptionBasics

        ''' <summary>
        ''' Zeigt eine allgemeine Fehlermeldung
        ''' </summary>
        ''' <param name="poErr">Interne Exception</param>
        ''' <param name="psMethode">Name der aufrufende Funktion/Methode</param>
        Public Sub gShowGeneralErrorMessage(ByVal poErr As System.Exception, _
                                          ByVal psMethode As String)
            Try
                ' Passing True reads file and line data, which exist only where debug symbols are
                ' present. Frame 0 is the innermost frame, where the exception was thrown, not
                ' where it was caught. If the exception was never thrown, the trace has no frames
                ' and GetFrame(0) yields Nothing. The following member access then fails inside
                ' the Try, and no message is shown.
                Dim oFrame As System.Diagnostics.StackTrace = New System.Diagnostics.StackTrace(poErr, True)
                Dim oMethode As MethodBase = oFrame.GetFrame(0).GetMethod()
                Dim sCurrentMethodName As String = oMethode.Name
                Dim sCurrentModuleName As String = oMethode.Module.Name
                Dim sCurrentFeleName As String = oFrame.GetFrame(0).GetFileName
                ' GetFileLineNumber returns 0 when no symbols are found, so the message then reads
                ' "Zeile: 0".
                Dim sLineNumber As String = oFrame.GetFrame(0).GetFileLineNumber()
                Dim sAppLogin As String = "N/A"
                Dim sMeldung As String

                ' Without symbols GetFileName returns Nothing, which VB's string comparison treats
                ' as equal to "", so this placeholder text covers that case too.
                If sCurrentFeleName = "" Then
                    sCurrentFeleName = "Unbekannt, vermutlich projektfremd!"
                End If

                sMeldung = "Die Prozedur '" & psMethode & "' hat eine allgemeine Exception abgefangen!" & vbCrLf & vbCrLf & _
                               "Datei: " & sCurrentFeleName & vbCrLf & _
                               "Modul: " & sCurrentModuleName & vbCrLf & _
                               "Inner Method: " & sCurrentMethodName & vbCrLf & _
                               "Zeile: " & sLineNumber & vbCrLf & _
                               "Anwendungs-Login: " & sAppLogin.ToUpper & vbCrLf & vbCrLf & _
                               "Meldung: " & poErr.Message.ToString & vbCrLf & vbCrLf & _
                               "Quelle: " & poErr.Source & vbCrLf & _
                               "Angemeldeter Benutzer: " & System.Environment.UserName & vbCrLf & _
                               "Computername: " & My.Computer.Name

                ' vbCritical shows the error icon; the call blocks until the user closes the box.
                MsgBox(sMeldung, _
                         vbCritical, "CALRADOR-Fehlermeldung")
            Catch ex As System.Exception
            End Try
        End Sub

        ''' <summary>
        ''' Zeigt eine allgemeine Fehlermeldung (nur Windows Login)
        ''' </summary>
        ''' <param name="poErr">Interne Exception</param>
        ''' <param name="psMethode">Name der aufrufende Funktion/Methode</param>
        ''' <param name="psUserName">Windows User</param>
        Public Sub gShowGeneralErrorMessage(ByVal poErr As System.Exception, _
                                            ByVal psMethode As String,
                                            ByVal psUserName As String)
            Try
                Dim oFrame As System.Diagnostics.StackTrace = New System.Diagnostics.StackTrace(poErr, True)
                Dim oMethode As MethodBase = oFrame.GetFrame(0).GetMethod()
                Dim sCurrentMethodName As String = oMethode.Name
                Dim sCurrentModuleName As String = oMethode.Module.Name
                Dim sCurrentFeleName As String = oFrame.GetFrame(0).GetFileName
                Dim sLineNumber As String = oFrame.GetFrame(0).GetFileLineNumber()
                Dim sAppLogin As String = "N/A"
                Dim sMeldung As String

                ' A Nothing argument also compares equal to String.Empty here, so it keeps "N/A".
                ' For example, "abc" would appear as "ABC" because of the ToUpper below.
                If psUserName <> String.Empty Then
                    sAppLogin = psUserName
                End If

                If sCurrentFeleName = "" Then
                    sCurrentFeleName = "Unbekannt, vermutlich projektfremd!"
                End If

                sMeldung = "Die Prozedur '" & psMethode & "' hat eine allgemeine Exception abgefangen!" & vbCrLf & vbCrLf & _
                               "Datei: " & sCurrentFeleName & vbCrLf & _
                               "Modul: " & sCurrentModuleName & vbCrLf & _
                               "Inner Method: " & sCurrentMethodName & vbCrLf & _
                               "Zeile: " & sLineNumber & vbCrLf & _
                               "Anwendungs-Login: " & sAppLogin.ToUpper & vbCrLf & vbCrLf & _
                               "Meldung: " & poErr.Message.ToString & vbCrLf & vbCrLf & _
                               "Quelle: " & poErr.Source & vbCrLf & _
                               "Angemeldeter Benutzer: " & System.Environment.UserName & vbCrLf & _
                               "Computername: " & My.Computer.Name

                ' Same output as the other overload except for the login line.
                MsgBox(sMeldung, _
                         vbCritical, "CALRADOR-Fehlermeldung")
            Catch ex As System.Exception
            End Try
        End Sub
    End Class


End Namespace
