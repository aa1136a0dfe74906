' Holds program-wide constants and mutable state that forms read directly: version strings,
' language display names, theme colors, license details and trial usage. Since every member is
' public and shared, values such as the license fields and theme must be set before a form like
' About reads them in its Shown handler.
Imports System.Xml

Imports TSSFL
Imports TSSFL.IO
Imports TSSFL.Enums
Imports TSSFL.Utility
Imports TSSFL.Utility.IUtility

Public Module Declarer

#Region "Declaration"
    Public Const EFN = "Advanced Recent Access" ''The executable file name

    'Defining version
    Public Const MAIN_VER = "13.0"
    Public Const BUILD_VER = "037"

    ''Character
    Public Const BS = 9
    ''' <summary>
    ''' Trial days already used; About treats 16 or more as expired and otherwise shows 16 minus
    ''' this value.
    ''' </summary>
    Public usedDays As Long
    Public uiShown As Boolean

    'Themes
    Public Const DEF_FORE = &HFF484848
    Public Const DEF_BACK = -1
    ''' <summary>
    ''' Colors looked up by key; About reads the "main" entry for its background.
    ''' </summary>
    Public theme As Dictionary(Of String, Color) = New Dictionary(Of String, Color)

    Public xd As XmlDocument = New XmlDocument
    Public xdL As XmlDocument = New XmlDocument
    Public xe As XmlElement
    Public xeL As XmlElement
    Public allItems As List(Of ListViewItem) = New List(Of ListViewItem)

    'Apps language
    Public Const DE = "Deutsch"
    Public Const EN = "English"
    Public Const ES = "Español"
    Public Const FR = "Français"
    Public Const IT = "Italiano"
    Public Const HU = "Magyar"
    Public Const PL = "Polski"
    Public Const PT_BR = "Português (Brasil)"
    Public Const SL = "Slovenščina"
    Public Const FI = "Suomi"
    Public Const SV = "Svenska"
    Public Const VI = "Tiếng Việt"
    Public Const TR = "Türkçe"
    Public Const RU = "Русский"
    Public Const KO = "한국어"
    Public Const SC = "简体中文"
    Public Const TC = "繁體中文"

    ''' <summary>
    ''' About checks whether this ends in "Debug" to decide whether to suppress runtime errors.
    ''' </summary>
    Public startPath As String = String.Empty ''The initialize path of the Ups
    Public verifiedKey As Boolean = False ''Whether the license is valid

    'Licensed information
    Public licCompany As String = String.Empty
    Public licUser As String = String.Empty
    ''' <summary>
    ''' Empty means trial mode; otherwise the value decides whether licUser or licCompany is shown
    ''' first.
    ''' </summary>
    Public licenseType As String = String.Empty
    Public licensedPCs As String = String.Empty
    Public licExpire As String = String.Empty
    Public dataFile As String = String.Empty 'the path needs
    Public currAction As String = String.Empty 'The current Action
    ''' <summary>
    ''' Built once at module initialization from the fixed start year and the current year.
    ''' </summary>
    Public copyright As String = "2014-" & Now.Year.ToString
    Public checkAll As Boolean = False

#End Region

End Module
