' Runs a license-activation dialog: on load it shows the machine's customer key split over four
' boxes, and the user types a twenty-character license key into four boxes of five characters.
' Focusing any of the eight boxes spells its content in a label as phonetic words, one per line,
' and leaving the box clears the label. OK first checks that every license box holds exactly five
' characters, then asks the license manager to check the joined key against the customer key. On
' success it writes the check's third argument to a key file next to the program and closes with
' OK; Cancel closes with Cancel.
Imports ISS.Tools.LicenseManager
Imports System.IO

Public Class frmSysLicenseNWR

    Private Sub frmSysLicense_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            lblCustomerKey.Text = "Ihr persönlicher Kundenschlüssel lautet:"
            lblHinweis.Text = "Um eine gültige Lizenz zu erhalten rufen Sie bitte die Firma CALRADOR GmbH" & vbNewLine & _
                              "unter der folgenden Telefonnummer an: +49 (0)30 1234567-0 oder registrieren" & vbNewLine & _
                              "Sie sich im Web unter http://www.produkt.example/registrierung.html"

            AddTextBoxHandler()

            Dim oLic As New ISS.Tools.LicenseManager.clsLicenseManager

            ' A Nothing key skips the split and leaves all four customer-key boxes empty.
            Dim sCustKey As String = oLic.gsGetCustomerKey()
            If Not sCustKey Is Nothing Then
                Dim sParts() As String = sCustKey.Split("-"c)
                ' An upper bound of 3 means exactly four parts; for example AB12-CD34-EF56-GH78
                ' fills the boxes with AB12, CD34, EF56 and GH78, while a key with three or five
                ' parts leaves the boxes empty.
                If sParts.GetUpperBound(0) = 3 Then
                    txtCustKey1.Text = sParts(0)
                    txtCustKey2.Text = sParts(1)
                    txtCustKey3.Text = sParts(2)
                    txtCustKey4.Text = sParts(3)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' Cancel tells the caller that no license was stored.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' All eight key boxes share the same two handlers, so the spelling label follows whichever box
    ''' has focus.
    ''' </summary>
    Private Sub AddTextBoxHandler()
        Try
            AddHandler txtCustKey1.GotFocus, AddressOf TextBox_GotFocus
            AddHandler txtCustKey2.GotFocus, AddressOf TextBox_GotFocus
            AddHandler txtCustKey3.GotFocus, AddressOf TextBox_GotFocus
            AddHandler txtCustKey4.GotFocus, AddressOf TextBox_GotFocus

            AddHandler txtCustKey1.LostFocus, AddressOf TextBox_LostFocus
            AddHandler txtCustKey2.LostFocus, AddressOf TextBox_LostFocus
            AddHandler txtCustKey3.LostFocus, AddressOf TextBox_LostFocus
            AddHandler txtCustKey4.LostFocus, AddressOf TextBox_LostFocus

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

    ''' <summary>
    ''' Builds the spelled-out text for the box that just got focus. Each character of the trimmed
    ''' text becomes one word: a lowercase letter a to z maps to its phonetic word, and anything
    ''' else, including digits and capitals, maps to the fallback word.
    ''' </summary>
    Private Sub TextBox_GotFocus(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim oText As New DevExpress.XtraEditors.TextEdit

            oText = CType(sender, DevExpress.XtraEditors.TextEdit)
            If Not oText Is Nothing Then
                Dim sText As String = Calrador.Common.Functions.cBasics.sConvertToString(oText.Text.Trim)
                ' An empty or blank box leaves the label as it is, and the previous box's
                ' LostFocus has already cleared it.
                If sText <> "" Then
                Dim sLetter As String = String.Empty
                Dim sResult As String = String.Empty
                For i As Integer = 0 To sText.Length - 1
                    Dim oLetter As String = sText.Substring(i, 1)
                    Select Case oLetter
                        Case "a"
                            sLetter = "Alpha"
                        Case "b"
                            sLetter = "Bravo"
                        Case "c"
                            sLetter = "Charly"
                        Case "d"
                            sLetter = "Delta"
                        Case "e"
                            sLetter = "Echo"
                        Case "f"
                            sLetter = "Foxtrott"
                        Case "g"
                            sLetter = "Golf"
                        Case "h"
                            sLetter = "Hotel"
                        Case "i"
                            sLetter = "India"
                        Case "j"
                            sLetter = "Juliett"
                        Case "k"
                            sLetter = "Kilo"
                        Case "l"
                            sLetter = "Lima"
                        Case "m"
                            sLetter = "Mike"
                        Case "n"
                            sLetter = "November"
                        Case "o"
                            sLetter = "Oscar"
                        Case "p"
                            sLetter = "Papa"
                        Case "q"
                            sLetter = "Quebec"
                        Case "r"
                            sLetter = "Romeo"
                        Case "s"
                            sLetter = "Sierra"
                        Case "t"
                            sLetter = "Tango"
                        Case "u"
                            sLetter = "Uniform"
                        Case "v"
                            sLetter = "Victor"
                        Case "w"
                            sLetter = "Whiskey"
                        Case "x"
                            sLetter = "X-Ray"
                        Case "y"
                            sLetter = "Yankee"
                        Case "z"
                            sLetter = "Zoulou"
                        Case Else
                            sLetter = "Unbekant"
                    End Select
                    ' Every word is followed by a line break; for example, a box holding ab gives
                    ' Alpha, break, Bravo, break.
                    sResult = sResult & sLetter & vbNewLine
                Next i
                ' The trailing break is removed so the label ends on the last word, which turns
                ' the example into exactly two lines.
                If sResult.EndsWith(vbNewLine) Then
                    sResult = sResult.Substring(0, sResult.Length - vbNewLine.Length)
                End If
                lblText.Text = sResult
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox_LostFocus(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Clearing on leave keeps the label from showing the spelling of a box that no longer
            ' has focus.
            lblText.Text = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Moving focus at exactly five characters lets the user type the license key without tabbing,
    ''' and the focus jump also fires the spelling handler of the next box.
    ''' </summary>
    Private Sub txtLicKey1_TextChanged(sender As Object, e As EventArgs) Handles txtLicKey1.TextChanged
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

    ''' <summary>
    ''' Stores the license only after both the format check and the license manager accept it; any
    ''' failure leaves the dialog open.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            If bEingabeOK() Then
                Dim sTemp As String = String.Empty
                ' The invalid-key message from an earlier attempt is cleared before checking
                ' again.
                lblInvalid.Text = Nothing
                ' Joins the four parts with no separator, so a valid entry is 20 characters; for
                ' example ABCDE, FGHIJ, KLMNO and PQRST become ABCDEFGHIJKLMNOPQRST.
                Dim sLicKey As String = txtLicKey1.Text & txtLicKey2.Text & txtLicKey3.Text & txtLicKey4.Text
                If sLicKey <> "" Then
                    Dim oLic As New clsLicenseManager
                    ' The customer key is read again from the license manager rather than taken
                    ' from the boxes, so edits to those boxes do not affect the check.
                    Dim sCustKey As String = oLic.gsGetCustomerKey
                    If oLic.gbCheckLicenseCode(sCustKey, sLicKey, sTemp) Then

                        ' The file goes in the program's own folder, and FileMode.Create replaces
                        ' any earlier activation. For example, C:\App\prog.exe leads to
                        ' C:\App\IxsaTorNWR_Key.txt.
                        Dim sFile As String = Application.ExecutablePath
                        sFile = IO.Path.GetDirectoryName(sFile)
                        sFile = sFile & "\IxsaTorNWR_Key.txt"

                        ' The file receives whatever sTemp holds after the check, not the typed
                        ' license key.
                        Dim fs As New System.IO.FileStream(sFile, IO.FileMode.Create)
                        Dim sw As New System.IO.StreamWriter(fs)
                        sw.Write(sTemp)
                        sw.Close()

                        ' OK is set only after the file is written; if writing throws, the catch
                        ' leaves the dialog open with no result set.
                        Me.DialogResult = DialogResult.OK
                        Me.Close()
                    Else
                        lblInvalid.Text = "Ungültiger Schlüssel"
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every license box holds exactly five characters. It checks the boxes
    ''' in order and puts focus on the first one that fails, so ABCDE in box 1 and ABCD in box 2
    ''' focuses box 2. Those failing paths reach End Function and return the default False.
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

End Class
