''' <summary>
''' Shows a modal prompt and returns one line of text. Each ReadData overload stores the prompt,
''' title and defaults in fields, then blocks in ShowDialog and returns _sInput after the form
''' closes. The Load handler copies those fields into the caption, label and text box, so they must
''' be set before ShowDialog. OK stores the typed text and Abort stores the default return value.
''' Closing any other way keeps the value seeded before the form was shown.
''' </summary>
Friend Class frmEVBEVIOInputBox

	Private _sPrompt As String = String.Empty
	Private _sTitle As String = String.Empty
	Private _sDefaultRetVal As String = String.Empty
	Private _sDefaultInput As String = String.Empty
	Private _sInput As String = String.Empty

	Private Sub frmMyInputBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		Me.Text = _sTitle
		lblPrompt.Text = _sPrompt
		txtInput.Text = _sDefaultInput

	End Sub

	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

		_sInput = txtInput.Text
		Me.Close()

	End Sub

	Private Sub cmdAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbort.Click

		_sInput = _sDefaultRetVal
		Me.Close()

	End Sub

	Public Function ReadData(ByVal psPrompt As String, ByVal psTitle As String) As String

		_sPrompt = psPrompt
		_sTitle = psTitle
		Me.ShowDialog()

		Return _sInput

	End Function

	Public Function ReadData(ByVal psPrompt As String, ByVal psTitle As String, ByVal psDefaultRetVal As String) As String

		_sPrompt = psPrompt
		_sTitle = psTitle
		_sDefaultRetVal = psDefaultRetVal
		_sInput = _sDefaultRetVal
		Me.ShowDialog()

		Return _sInput

	End Function

	Public Function ReadData(ByVal psPrompt As String, ByVal psTitle As String, ByVal psDefaultRetVal As String, ByVal psDefaultInput As String) As String

		_sPrompt = psPrompt
		_sTitle = psTitle
		_sDefaultInput = psDefaultInput
		_sDefaultRetVal = psDefaultRetVal
		_sInput = _sDefaultRetVal
		Me.ShowDialog()

		Return _sInput

	End Function

End Class
