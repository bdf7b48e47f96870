''' <summary>
''' Holds the fallback value for each setting, pairing a SettingKeys name in column 0 with its
''' default text in column 1 across eleven rows; the bounds 10 and 1 are inclusive upper bounds.
''' </summary>
Public Class SettingDefaults
    Public Shared Values(,) As String = New String(10, 1) _
    {{SettingKeys.PortNumber, "10200"}, _
    {SettingKeys.IpAddress, "0.0.0.0"}, _
    {SettingKeys.Hostname, ""}, _
    {SettingKeys.Sleepsetting, "2000"}, _
    {SettingKeys.Employee, "Jane Doe"}, _
    {SettingKeys.MaxTable, "20"}, _
    {SettingKeys.Company, "La Pergola"}, _
    {SettingKeys.CryptPassphrase, "REPLACE_WITH_PASSPHRASE"}, _
    {SettingKeys.PartnerSite, "www.yourpartnersite.com"}, _
    {SettingKeys.PartnerText, "Replace this text with your text in DigiWaiterServer.exe.config!"}, _
    {SettingKeys.Language, "English"}}
End Class
