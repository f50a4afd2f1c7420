''' <summary>
''' Lists three license download outcomes: success, incorrect data, or no connection.
''' </summary>
Public Enum enumLicensDownloadStatus
    eLicenseDownloadOk
    eLicenseDownloadIncorrectData
    eLicenseDownloadNoConnection
End Enum
