' Stand-in for the Epson printer status API (namespace com.epson.pos.driver, a Windows driver library not available here).
' Creating StatusAPI never fails; its StatusCallback event is never raised, since receipts print through a CUPS queue.
' The ASB bit values are this stand-in's own.
Namespace com.epson.pos.driver

    <Flags>
    Public Enum ASB
        ASB_NO_RESPONSE = &H1
        ASB_PRINT_SUCCESS = &H2
        ASB_COVER_OPEN = &H4
        ASB_AUTOCUTTER_ERR = &H8
        ASB_RECEIPT_END_FIRST = &H10
    End Enum

    Public Class StatusAPI
        Public Event StatusCallback(dwStatus As ASB)
    End Class

End Namespace
