Namespace DataTypes

Public Module mTypeEVBEVIODate

	''' <summary>
	''' Holds a date that may be empty. When m_IsNull is True, m_Value is the default Date, which
	''' equals DateTime.MinValue.
	''' </summary>
	Public Structure EVBEVIODate
		Private m_Value As Date
		Private m_IsNull As Boolean


		' Der Zugriff geht ueber die Property.
		Public Property Value() As String
			Get
				If m_IsNull = True Then
					Return String.Empty
				End If

				' The short date format follows the current culture.
				Return m_Value.ToShortDateString
			End Get
			Set(ByVal value As String)
				If IsDate(value) = True Then
					' A parsed date at or before MinValue is stored as empty, just like text that
					' is not a date.
					If CDate(value) > System.DateTime.MinValue Then
						m_IsNull = False
						m_Value = CDate(value)
					Else
						m_IsNull = True
						m_Value = Nothing
					End If
				Else
					m_IsNull = True
					m_Value = Nothing
				End If
			End Set
		End Property

		' Der Zugriff erfolgt ueber das Array (Property als Klammer-Property)
		Public ReadOnly Property Value(ByVal pbolTimestamp As Boolean) As String
			Get
				If m_IsNull = True Then
					Return String.Empty
				End If

				If pbolTimestamp = False Then
					Return Me.Value
				Else
					Return Format(m_Value, "dd.MM.yyyy HH:mm:ss")
				End If
			End Get
		End Property

		'Soll direkt aus einem Record-Objekt (ADODB) gesetzt werden
		Public Property DBValue() As Object
			Get
				' MinValue goes to the database as DBNull, even when it is not marked as null.
				If m_IsNull = True OrElse m_Value = System.DateTime.MinValue Then
					Return DBNull.Value
				End If

				Return m_Value
			End Get
			Set(ByVal value As Object)
				' OrElse keeps DBNull away from CDate. A MinValue date is stored as null, and a
				' value CDate cannot convert raises an exception.
				If value Is DBNull.Value OrElse CDate(value) = Nothing Then
					m_IsNull = True
					m_Value = Nothing
				Else
					m_IsNull = False
					m_Value = CDate(value)
				End If
			End Set
		End Property

		'Hierueber kann geprueft werden ob das Feld Nothing ist
		Public ReadOnly Property IsNull() As Boolean
			Get
				IsNull = m_IsNull
			End Get
		End Property

	End Structure

End Module

End Namespace
