''' <summary>
''' Lists three results of comparing local and server versions, plus an error outcome.
''' </summary>
Public Enum enumVersionValidity
    eLocalNewer
    eLatestInstalled
    eServerNewer
    eError
End Enum
