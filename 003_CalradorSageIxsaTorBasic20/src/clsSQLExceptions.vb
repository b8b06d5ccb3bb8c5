''' <summary>
''' Six exception types that only pass a message to the base Exception and add no members, so a
''' failure kind is told apart by class alone. In clsAdresspeicherung, connection and table-load
''' failures are thrown and then caught by the general handler, which shows the message.
''' </summary>
Friend Class SQLConnectionFailedException : Inherits Exception
    Friend Sub New(ByVal psMessage As String)
        MyBase.New(psMessage)
    End Sub
End Class

Friend Class SQLGetDataTableException : Inherits Exception
    Friend Sub New(ByVal psMessage As String)
        MyBase.New(psMessage)
    End Sub
End Class

Friend Class SQLGetDataReaderException : Inherits Exception
    Friend Sub New(ByVal psMessage As String)
        MyBase.New(psMessage)
    End Sub
End Class

Friend Class SQLGetAdapterTableBuilderException : Inherits Exception
    Friend Sub New(ByVal psMessage As String)
        MyBase.New(psMessage)
    End Sub
End Class

Friend Class SQLInsertFailedException : Inherits Exception
    Friend Sub New(ByVal psMessage As String)
        MyBase.New(psMessage)
    End Sub
End Class

Friend Class SQLUpdateFailedException : Inherits Exception
    Friend Sub New(ByVal psMessage As String)
        MyBase.New(psMessage)
    End Sub
End Class
