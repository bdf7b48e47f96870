''' <summary>
''' Defines the name strings under which settings are stored and looked up. Each constant equals its
''' own member name except CryptPassphrase, whose key is Passphrase, and all eleven are paired with
''' defaults in SettingDefaults.
''' </summary>
Public Class SettingKeys
    ' Device and connection
    Public Const PortNumber As String = "PortNumber"
    Public Const Hostname As String = "Hostname"
    Public Const IpAddress As String = "IpAddress"
    Public Const CryptPassphrase As String = "Passphrase"
    Public Const Sleepsetting As String = "Sleepsetting"
    Public Const Employee As String = "Employee"
    ' Layout
    Public Const MaxTable As String = "MaxTable"
    Public Const Company As String = "Company"
    ' Display
    Public Const Language As String = "Language"
    Public Const PartnerText As String = "PartnerText"
    Public Const PartnerSite As String = "PartnerSite"
End Class
