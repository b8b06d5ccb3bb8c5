' Runs a license entry dialog. On load it shows the customer key in four fields and wires one
' shared pair of focus handlers to all eight key fields. While a field has focus, its content is
' spelled out word by word in lblText, and the text is cleared when focus leaves. The license key
' is typed into four five-character fields, and focus advances automatically. cmdOK_Click first
' runs bEingabeOK. It then checks the combined key with the license manager, writes the returned
' code to a file beside the executable, saves the active flag in the settings and closes with OK.
Imports DevExpress.XtraEditors

Public Class frmSysLicense

    Private Sub frmSysLicense_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            lblCustomerKey.Text = "Ihr persönlicher Kundenschlüssel lautet:"
            lblHinweis.Text = "Um eine gültige Lizenz zu erhalten rufen Sie bitte die Firma CALRADOR GmbH" & vbNewLine & "unter der folgenden Telefonnummer an: +49 (0)000 00000-0"

            ' The handlers are attached in code so that TextBox_GotFocus and TextBox_LostFocus
            ' serve all eight fields. They must be in place before the user can focus any field.
            Call AddTextBoxHandler()

            Dim oLicManager As ISS.Tools.LicenseManager.clsLicenseManager
            oLicManager = New ISS.Tools.LicenseManager.clsLicenseManager()
            Dim sKey As String

            ' A Nothing key skips the split, and the four customer fields stay as the designer
            ' left them.
            sKey = oLicManager.gsGetCustomerKey()
            If sKey IsNot Nothing Then
                Dim separators() As String
                separators = sKey.Split("-"c)
                ' An upper bound of 3 means exactly four parts, so "AB-CD-EF-GH" fills all four
                ' fields. Any other part count leaves every field untouched.
                If separators.GetUpperBound(0) = 3 Then
                    txtCustKey1.Text = separators(0)
                    txtCustKey2.Text = separators(1)
                    txtCustKey3.Text = separators(2)
                    txtCustKey4.Text = separators(3)
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' Setting DialogResult before Close lets the caller tell a cancel apart from a successful
        ' activation.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

#Region "Functions"
    Private Sub AddTextBoxHandler()

        Try
            'Kundendaten:
            AddHandler txtCustKey1.GotFocus, AddressOf TextBox_GotFocus
            AddHandler txtCustKey2.GotFocus, AddressOf TextBox_GotFocus
            AddHandler txtCustKey3.GotFocus, AddressOf TextBox_GotFocus
            AddHandler txtCustKey4.GotFocus, AddressOf TextBox_GotFocus

            AddHandler txtCustKey1.LostFocus, AddressOf TextBox_LostFocus
            AddHandler txtCustKey2.LostFocus, AddressOf TextBox_LostFocus
            AddHandler txtCustKey3.LostFocus, AddressOf TextBox_LostFocus
            AddHandler txtCustKey4.LostFocus, AddressOf TextBox_LostFocus

            'Lizenzdaten:
            AddHandler txtLicKey1.GotFocus, AddressOf TextBox_GotFocus
            AddHandler txtLicKey2.GotFocus, AddressOf TextBox_GotFocus
            AddHandler txtLicKey3.GotFocus, AddressOf TextBox_GotFocus
            AddHandler txtLicKey4.GotFocus, AddressOf TextBox_GotFocus

            AddHandler txtLicKey1.LostFocus, AddressOf TextBox_LostFocus
            AddHandler txtLicKey2.LostFocus, AddressOf TextBox_LostFocus
            AddHandler txtLicKey3.LostFocus, AddressOf TextBox_LostFocus
            AddHandler txtLicKey4.LostFocus, AddressOf TextBox_LostFocus

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            ' The sender is assigned to fld, so the spelling is built from whichever of the eight
            ' fields raised the event.
            Dim fld As New DevExpress.XtraEditors.TextEdit
            fld = sender
            If Not fld Is Nothing Then
                Dim sToDo As String
                sToDo = Calrador.Common.Functions.cBasics.sConvertToString(fld.Text.Trim)
                Dim sTmp As String = String.Empty
                Dim sTmp1 As String = String.Empty

                ' An empty field changes nothing, so lblText stays as TextBox_LostFocus left it.
                If sToDo <> "" Then
                    For i As Integer = 0 To sToDo.Length - 1

                        ' Each character is looked up on its own, and the Select Case appends one
                        ' word plus a line break per character.
                        sTmp = sToDo.Substring(i, 1)

                        Select Case sTmp
                            Case "a"
                                sTmp1 &= "Alpha" & vbNewLine
                            Case "b"
                                sTmp1 &= "Bravo" & vbNewLine
                            Case "c"
                                sTmp1 &= "Charly" & vbNewLine
                            Case "d"
                                sTmp1 &= "Delta" & vbNewLine
                            Case "e"
                                sTmp1 &= "Echo" & vbNewLine
                            Case "f"
                                sTmp1 &= "Foxtrott" & vbNewLine
                            Case "g"
                                sTmp1 &= "Golf" & vbNewLine
                            Case "h"
                                sTmp1 &= "Hotel" & vbNewLine
                            Case "i"
                                sTmp1 &= "India" & vbNewLine
                            Case "j"
                                sTmp1 &= "Juliett" & vbNewLine
                            Case "k"
                                sTmp1 &= "Kilo" & vbNewLine
                            Case "l"
                                sTmp1 &= "Lima" & vbNewLine
                            Case "m"
                                sTmp1 &= "Mike" & vbNewLine
                            Case "n"
                                sTmp1 &= "November" & vbNewLine
                            Case "o"
                                sTmp1 &= "Oscar" & vbNewLine
                            Case "p"
                                sTmp1 &= "Papa" & vbNewLine
                            Case "q"
                                sTmp1 &= "Quebec" & vbNewLine
                            Case "r"
                                sTmp1 &= "Romeo" & vbNewLine
                            Case "s"
                                sTmp1 &= "Sierra" & vbNewLine
                            Case "t"
                                sTmp1 &= "Tango" & vbNewLine
                            Case "u"
                                sTmp1 &= "Uniform" & vbNewLine
                            Case "v"
                                sTmp1 &= "Victor" & vbNewLine
                            Case "w"
                                sTmp1 &= "Whiskey" & vbNewLine
                            Case "x"
                                sTmp1 &= "X-Ray" & vbNewLine
                            Case "y"
                                sTmp1 &= "Yankee" & vbNewLine
                            Case "z"
                                sTmp1 &= "Zoulou" & vbNewLine
                            ' Any character matched by none of the letter cases adds "Unbekant",
                            ' so each input character yields exactly one line.
                            Case Else
                                sTmp1 &= "Unbekant" & vbNewLine
                        End Select

                    Next

                    ' Every branch appends a line break, so the last one is always removed. For
                    ' example, "ab1" gives "Alpha", "Bravo" and "Unbekant" on three lines, with no
                    ' empty fourth line.
                    If sTmp1.EndsWith(vbNewLine) Then
                        sTmp1 = sTmp1.Substring(0, sTmp1.Length - vbNewLine.Length)
                    End If

                    lblText.Text = sTmp1

                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            ' Clearing here keeps the spelling of a field from staying visible after focus moves
            ' to a field that is empty.
            lblText.Text = Nothing

        Catch ex As Exception

        End Try


    End Sub

#End Region

    Private Sub txtLicKey1_TextChanged(sender As Object, e As EventArgs) Handles txtLicKey1.TextChanged
        ' Focus moves on only at exactly five characters, which matches the length bEingabeOK
        ' requires. The fourth field has no next field, so it has no such handler.
        If txtLicKey1.Text.Length = 5 Then
            txtLicKey2.Focus()
        End If
    End Sub

    Private Sub txtLicKey2_TextChanged(sender As Object, e As EventArgs) Handles txtLicKey2.TextChanged
        If txtLicKey2.Text.Length = 5 Then
            txtLicKey3.Focus()
        End If
    End Sub

    Private Sub txtLicKey3_TextChanged(sender As Object, e As EventArgs) Handles txtLicKey3.TextChanged
        If txtLicKey3.Text.Length = 5 Then
            txtLicKey4.Focus()
        End If
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

        Try

            ' bEingabeOK also focuses the first incomplete field, so a failed check returns here
            ' without any message.
            If Me.bEingabeOK = True Then

                Dim sLicenseKey As String
                Dim sCustomerKey As String
                Dim sLicenseCode As String = String.Empty
                Dim bLicencseActive As Boolean = False

                ' An old "Ungültiger Schlüssel" message is cleared before the new check runs.
                lblInvalid.Text = Nothing

                ' The four parts are joined without separators, so a key that passes bEingabeOK is
                ' 20 characters long.
                sLicenseKey = txtLicKey1.Text & txtLicKey2.Text & txtLicKey3.Text & txtLicKey4.Text

                If sLicenseKey <> "" Then

                    Dim oLicManager As ISS.Tools.LicenseManager.clsLicenseManager
                    oLicManager = New ISS.Tools.LicenseManager.clsLicenseManager()

                    sCustomerKey = oLicManager.gsGetCustomerKey
                    ' After a successful check, the code writes sLicenseCode to the file and
                    ' stores bLicencseActive in the settings.
                    If oLicManager.gbCheckLicenseCodeSL(sCustomerKey, sLicenseKey, sLicenseCode, bLicencseActive) = True Then

                        Dim sPath As String = Application.ExecutablePath
                        sPath = IO.Path.GetDirectoryName(sPath)
                        ' The key file is always placed in the folder of the running executable.
                        sPath &= "\IxsaTor_Key.txt"

                        ' FileMode.Create overwrites an existing key file, so only the latest code
                        ' is kept.
                        Dim fs As New System.IO.FileStream(sPath, IO.FileMode.Create)
                        Dim file As New System.IO.StreamWriter(fs)
                        file.Write(sLicenseCode)
                        ' Closing the writer flushes the code to disk and also closes the
                        ' underlying FileStream.
                        file.Close()

                        My.Settings.NWR_LizenzAktiv = bLicencseActive
                        ' Save persists the flag, so it holds for later runs and not just for this
                        ' session.
                        My.Settings.Save()

                        Me.DialogResult = DialogResult.OK
                        Me.Close()

                    Else
                        ' On a rejected key the dialog stays open, so the user can correct the
                        ' fields and press OK again.
                        lblInvalid.Text = "Ungültiger Schlüssel"
                    End If

                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

#Region "Hilfsfunktionen"
    ''' <summary>
    ''' Checks the four license fields in order, and each must be exactly five characters long. The
    ''' first field that fails gets focus and the function ends. If no Return runs, the Boolean
    ''' default False is returned, and any exception also gives False.
    ''' </summary>
    Private Function bEingabeOK() As Boolean
        Try

            If txtLicKey1.Text <> "" And txtLicKey1.Text.Length = 5 Then
                If txtLicKey2.Text <> "" And txtLicKey2.Text.Length = 5 Then
                    If txtLicKey3.Text <> "" And txtLicKey3.Text.Length = 5 Then
                        If txtLicKey4.Text <> "" And txtLicKey4.Text.Length = 5 Then
                            Return True
                        Else
                            txtLicKey4.Focus()
                        End If
                    Else
                        txtLicKey3.Focus()
                    End If
                Else
                    txtLicKey2.Focus()
                End If
            Else
                txtLicKey1.Focus()
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

End Class
