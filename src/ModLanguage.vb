''' <summary>
''' Holds message text as Public module variables, readable anywhere in the Inventory namespace
''' without qualification. Because they are not constants, code can reassign them at run time, and
''' every later reader sees the new text.
''' </summary>
Module ModLanguage
    Public strUsersManagement As String = "Users Management"
    Public strNOTFoundRecord As String = "Can't Find Recordset!"
    Public strError As String = "Error"
    Public strNoResult As String = "No Result Found!"
    Public strTotal As String = "Total"
    Public strNoItems As String = "You must add at least one item."
    ''' <summary>
    ''' Doubled quotes inside the literal produce visible quotation marks around Search in the
    ''' displayed text.
    ''' </summary>
    Public SearchDescription As String = "Select search type and enter keyword then press on ""Search"" button."
    Public strMissingDBNull As String = "Unable to locate the file 'db_null', please reinstall the application or use another database type."
    Public strUnableToCopyDB As String = "Unable to create new company, please try again later."
    Public strUnableToLoadCompany As String = "Unable to load the company, Database does not exists."
    Public strAdminOnly As String = "You must login with the main administrator account to perform this action"
    Public strEnterValidYear As String = "Please enter a valid year."
    Public strMsgBackupSuccessful As String = "Backup has been created successfully."
    Public strMsgBackupInvalidPassword As String = "Invalid Password. Please try again."
    Public strActivation As String = "Activation"
    Public strActMsgDeactivated As String = "Your license has been deactivated, Please contact customer service or buy new license."
    Public strActMsgUnicodeRequired As String = "Please contact customer service to validate your license."
    Public strActMsgInvalid As String = "You have entered invalid activation code."
    Public strActErrorTryLater As String = "Unable to activate Inventory, Please contact customer service or try again later."
    ''' <summary>
    ''' vbNewLine splits the message into two lines when shown, and the trailing underscore
    ''' continues the statement onto the next source line.
    ''' </summary>
    Public strActMsgAllLicensesInUse As String = "The license is used by the maximum allowed computers." & vbNewLine & _
                                        "If you would like to use the license with this computer, please upgrade your license or buy a new one."
    ''' <summary>
    ''' Uses the same two-line layout as the previous message but builds it in a single statement.
    ''' </summary>
    Public strActMsgLicenseNotPaid As String = "This license has not been paid yet." & vbNewLine & "If you have already placed a order, please contact us."
End Module
