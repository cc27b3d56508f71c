Public Module Utilities

    ''' <summary>
    ''' Format string for whole numbers and MHz values in messages: up to three decimals, no
    ''' trailing zeros, so 32 gives "32" and 76.1 gives "76.1".
    ''' </summary>
    Public Const Fmat As String = "0.###"

End Module
