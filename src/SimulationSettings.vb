''' <summary>
''' Public module fields are shared across the program; until assigned, the Doubles read 0, the
''' Booleans False and the String Nothing.
''' </summary>
Module SimulationSettings

    Public SettingLb As Double
    Public SettingLc As Double
    Public SettingLd As Double
    Public SettingLe As Double
    Public SettingLf As Double
    Public SettingLg As Double
    Public SettingLh As Double
    Public SettingLj As Double
    Public SettingLk As Double
    Public SettingLl As Double
    Public SettingLm As Boolean
    Public SettingLn As Boolean
    Public SettingLo As Boolean
    Public SettingLp As Double
    Public SettingLq As Double
    Public SettingLs As Double
    Public SettingLt As Double
    Public SettingLv As Double
    Public SettingLw As Double
    Public SettingLx As Double
    Public SettingLy As Double
    Public SettingLz As Double
    Public SettingMa As Double
    Public SettingMb As Double
    Public SettingMc As Double
    Public SettingMe As Double
    Public SettingMf As Double
    Public SettingMh As Double
    Public SettingMi As Double
    Public SettingMj As Double
    Public SettingMk As Double
    Public SettingMl As Double
    Public SettingMm As String

End Module
