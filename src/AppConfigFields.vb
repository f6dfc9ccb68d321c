''' <summary>
''' KeyID values of CONFIG_SETTINGS in the config database, for GetConSet and SetConSet.
''' </summary>
Public Enum AppConfigFields
    ShowCommentOnRental = 14
End Enum
