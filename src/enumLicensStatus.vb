''' <summary>
''' Lists four license states: valid, expiring soon, expired, or for another application.
''' </summary>
Public Enum enumLicensStatus
    eLicenseOk
    eLicenseExpiresSoon
    eLicenseExpired
    eLicenseNotForThisApplication
End Enum
