' Lists the numeric WORM/TSE error codes as an Integer enum. Library errors start at 1.
' Card-reported codes lie between WORM_ERROR_FROM_CARD_FIRST and WORM_ERROR_FROM_CARD_LAST, in
' blocks whose first member is set explicitly and whose following members count up by one. Because
' most values are implicit, inserting or reordering a member inside a run shifts every code after
' it.
Namespace TSE
    Public Enum WormError
        WORM_ERROR_NOERROR = 0

        ' Worm library errors

        WORM_ERROR_INVALID_PARAMETER = 1
        ''' <summary>
        ''' This member counts up from 1, so it is 2 and WORM_ERROR_EXPORT_NO_DATA_AVAILABLE is 12.
        ''' </summary>
        WORM_ERROR_NO_WORM_CARD
        WORM_ERROR_IO
        WORM_ERROR_TIMEOUT
        WORM_ERROR_OUTOFMEM
        WORM_ERROR_INVALID_RESPONSE
        WORM_ERROR_STORE_FULL
        WORM_ERROR_RESPONSE_MISSING
        WORM_ERROR_EXPORT_NOT_INITIALIZED
        WORM_ERROR_EXPORT_FAILED
        WORM_ERROR_EXPORT_TOO_MANY_RECORDS
        WORM_ERROR_EXPORT_NO_DATA_AVAILABLE

        ' TSE specific errors
        WORM_ERROR_FROM_CARD_FIRST = &H1000

        WORM_ERROR_UNKNOWN
        WORM_ERROR_NO_TIME_SET
        WORM_ERROR_TRANSACTION_IN_PROGRESS
        WORM_ERROR_NO_TRANSACTION_IN_PROGRESS
        WORM_ERROR_WRONG_LENGTH
        WORM_ERROR_NOT_ENOUGH_DATA_WRITTEN
        WORM_ERROR_TSE_INVALID_PARAMETER
        WORM_ERROR_TRANSACTION_NOT_STARTED
        WORM_ERROR_MAX_PARALLEL_TRANSACTIONS
        WORM_ERROR_CERTIFICATE_EXPIRED
        ''' <summary>
        ''' This value is set explicitly. The run above ends at &amp;H100A, so &amp;H100B is unused.
        ''' </summary>
        WORM_ERROR_NO_LAST_TRANSACTION = &H100C
        WORM_ERROR_CMD_NOT_ALLOWED
        WORM_ERROR_TRANSACTION_SIGNATURES_EXCEEDED
        WORM_ERROR_NOT_AUTHORIZED
        WORM_ERROR_MAX_REGISTERED_CLIENTS_REACHED
        WORM_ERROR_CLIENT_NOT_REGISTERED
        WORM_ERROR_EXPORT_UNACKNOWLEDGED_DATA

        ' Security device state
        WORM_ERROR_WRONG_STATE_NEEDS_PUK_CHANGE = &H1050
        WORM_ERROR_WRONG_STATE_NEEDS_PIN_CHANGE
        WORM_ERROR_WRONG_STATE_NEEDS_REGISTER_TAX_ID
        WORM_ERROR_WRONG_STATE_NEEDS_ACTIVE_ERS
        WORM_ERROR_WRONG_STATE_NEEDS_SELF_TEST
        WORM_ERROR_WRONG_STATE_NEEDS_TIME_SET

        ' Authentication errors
        WORM_ERROR_TSE_ALREADY_INITIALIZED = &H10FD
        WORM_ERROR_TSE_DECOMMISSIONED
        WORM_ERROR_TSE_NOT_INITIALIZED
        WORM_ERROR_AUTHENTICATION_FAILED
        WORM_ERROR_AUTHENTICATION_PIN_BLOCKED = &H1201
        WORM_ERROR_AUTHENTICATION_USER_NOT_LOGGED_IN

        ' Self-test errors
        WORM_ERROR_SELF_TEST_FAILED_FW = &H1300
        WORM_ERROR_SELF_TEST_FAILED_CSP = &H1310

        WORM_ERROR_CMD_NOT_FOUND = &HF000
        WORM_ERROR_SIG_ERROR = &HFF00

        WORM_ERROR_FROM_CARD_LAST = &HFFFF

    End Enum

End Namespace
