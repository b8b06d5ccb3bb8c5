Namespace Security.Cryptography
    Public Module mCryptographyEnums
        ''' <summary>
        ''' Values are bit counts that cRSA stores directly as its key size.
        ''' </summary>
        Public Enum RSAKeySize As Integer
            Key_1024 = 1024
            Key_2048 = 2048
            Key_4096 = 4096
        End Enum
    End Module
End Namespace
