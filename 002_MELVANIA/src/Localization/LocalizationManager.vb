' Singleton that registers eleven fixed language packs, rates each pack's completeness against the
' German one, and translates keys for the current culture. Each pack's Data names a string
' resource holding XML whose language elements map a strKey attribute to text. Translate looks in
' the current culture first and then in German. TranslateControl applies this to a whole control
' tree through each control's Tag.
Imports System.Windows.Forms
Imports System.Xml
Imports LanguagePacks

Namespace Localization
Class LocalizationManager

    Rem {Static}
    Private Shared _instance As LocalizationManager
    ''' <summary>
    ''' Serializes first access to Instance so concurrent callers share a single instance.
    ''' </summary>
    Private Shared _lock As New Object

    Rem {Private}
    Private _languages As Dictionary(Of String, LanguagePacks.LanguagePack)
    Private _currentCulture As String
    ''' <summary>
    ''' Maps a culture code to its key/text dictionary; GetTranslations checks it before parsing
    ''' XML.
    ''' </summary>
    Private _cache As Dictionary(Of String, Dictionary(Of String, String))


    Public Shared ReadOnly Property Instance As LocalizationManager
        Get

            SyncLock _lock
                If IsNothing(_instance) Then

                    _instance = New LocalizationManager

                End If
            End SyncLock

            Return _instance

        End Get
    End Property

    Sub New()

        Me._languages = New Dictionary(Of String, LanguagePacks.LanguagePack)

        Me._languages.Add("de", New LanguagePack("Deutsch", "de", "Sprachen/de.xml"))
        Me._languages.Add("en", New LanguagePack("English", "en", "Sprachen/en.xml"))
        Me._languages.Add("fr", New LanguagePack("Français", "fr", "Sprachen/fr.xml"))
        Me._languages.Add("nl", New LanguagePack("Nederlands", "nl", "Sprachen/nl.xml"))
        Me._languages.Add("da", New LanguagePack("Dansk", "da", "Sprachen/da.xml"))
        Me._languages.Add("fi", New LanguagePack("Suomi", "fi", "Sprachen/fi.xml"))
        Me._languages.Add("no", New LanguagePack("Norsk", "no", "Sprachen/no.xml"))
        Me._languages.Add("sv", New LanguagePack("Svenska", "sv", "Sprachen/sv.xml"))
        Me._languages.Add("it", New LanguagePack("Italiano", "it", "Sprachen/it.xml"))
        Me._languages.Add("es", New LanguagePack("Español", "es", "Sprachen/es.xml"))
        Me._languages.Add("pt", New LanguagePack("Português", "pt", "Sprachen/pt.xml"))

        Me._cache = New Dictionary(Of String, Dictionary(Of String, String))

        ' SetCulture falls back to "de" for unknown codes, so _currentCulture always names a
        ' registered pack.
        Call Me.SetCulture("de")

        Dim referenceCount As Integer

        ' German's entry count is the reference that counts as 100 percent for the other packs.
        For Each element As LanguagePack In Me._languages.Values
            If element.CultureCode.Equals("de") Then
                referenceCount = Me.CountEntries(element.Data)
            End If
        Next


        For Each element As LanguagePack In Me._languages.Values
            If element.CultureCode.Equals("de") Then
                element.Percent = 100
            Else
                ' E.g. with 200 German entries, a pack with 150 entries gets 100 / 200 * 150 = 75.
                element.Percent = Me.CalculatePercent(element.Data, referenceCount)
            End If
        Next

    End Sub

    Public ReadOnly Property AvailableLanguages As List(Of LanguagePack)
        Get
            Return New List(Of LanguagePack)(Me._languages.Values)
        End Get
    End Property

    Public ReadOnly Property CurrentCulture As String
        Get
            Return Me._currentCulture
        End Get
    End Property

    Public Function FindBestCulture() As String

        ' Names are lowercased to match the keys; "de-DE" becomes "de-de", which is not
        ' registered, so the parent check below then finds "de".
        If Me._languages.ContainsKey(System.Globalization.CultureInfo.CurrentUICulture.Name.ToLower) Then

            Return System.Globalization.CultureInfo.CurrentUICulture.Name.ToLower

        End If

        If Not IsNothing(System.Globalization.CultureInfo.CurrentUICulture.Parent) Then
            If Me._languages.ContainsKey(System.Globalization.CultureInfo.CurrentUICulture.Parent.Name.ToLower) Then

                Return System.Globalization.CultureInfo.CurrentUICulture.Parent.Name.ToLower

            End If
        End If

        ' German is the default when neither the UI culture nor its parent is registered.
        Return "de"

    End Function

    Public Sub SetCulture(ByVal pCulture As String)

        If Me._languages.ContainsKey(pCulture) Then
            Me._currentCulture = pCulture
        Else
            Me._currentCulture = "de"
        End If

    End Sub

    Private Function GetTranslations(ByVal pLanguage As String) As Dictionary(Of String, String)

        Dim translations As Dictionary(Of String, String) = Nothing


        If Me._cache.TryGetValue(pLanguage, translations) Then

            Return translations

        End If

        translations = New Dictionary(Of String, String)

        ' The indexer throws if pLanguage is not registered; Translate passes only _currentCulture
        ' or "de", both always registered.
        Dim lng As LanguagePack = Me._languages(pLanguage)

        Dim xmldoc As New XmlDocument

        xmldoc.LoadXml(LocalizedResources.ResourceManager.GetString(lng.Data))

        Dim elementList As XmlNodeList = xmldoc.GetElementsByTagName("language")

        For Each element As XmlNode In elementList

            ' Every language element needs a strKey attribute, and a key repeated in one file
            ' makes Add throw.
            translations.Add(element.Attributes("strKey").InnerText, Me.ReplaceLineBreaks(element.InnerText))

        Next

        Return translations

    End Function

    Private Function ReplaceLineBreaks(ByVal pString As String) As String

        ' The two-character sequence backslash-r-backslash-n must be replaced first, otherwise the
        ' "\n" step would leave a stray "\r" in front of the new line break.
        pString = pString.Replace("\r\n", vbNewLine)
        pString = pString.Replace("\n", vbNewLine)

        Return pString

    End Function

    Public Function Translate(ByVal pKey As String) As String

        Dim result As String = String.Empty

        ' Lookup falls back to German, then to the bracketed key, so a missing "btnOk" shows as
        ' "[btnOk]".
        If Me.GetTranslations(Me._currentCulture).TryGetValue(pKey, result) Then
            Return result
        End If

        If Me.GetTranslations("de").TryGetValue(pKey, result) Then
            Return result
        End If

        Return "[" & pKey & "]"

    End Function

#Region "Installation"

    Private Function CountEntries(ByVal pResourceName As String) As Integer

        Dim xmldoc As New XmlDocument

        xmldoc.LoadXml(LocalizedResources.ResourceManager.GetString(pResourceName))

        Return xmldoc.GetElementsByTagName("language").Count

    End Function

    Private Function CalculatePercent(ByVal pResourceName As String, ByVal pReferenceCount As Integer) As Integer

        Dim count As Integer = Me.CountEntries(pResourceName)

        ' This also covers pReferenceCount = 0, which would otherwise divide by zero below.
        If count >= pReferenceCount Then
            Return 100
        End If

        ' Division happens in Double and CInt rounds half to even: 1 of 8 entries gives 12.5,
        ' which becomes 12.
        Return CInt(100 / pReferenceCount * count)

    End Function

#End Region

    Public Sub TranslateControl(ByVal pControl As Control)

        ' Only a non-empty string Tag counts as a key; controls with any other Tag keep their
        ' Text.
        If Not IsNothing(pControl.Tag) AndAlso TypeOf pControl.Tag Is String AndAlso Not CType(pControl.Tag, String).Equals(String.Empty) Then
            pControl.Text = Me.Translate(CType(pControl.Tag, String))
        End If

        ' Recursion reaches every nested child, so one call on a form translates its whole tree.
        For Each childControl As Control In pControl.Controls
            Me.TranslateControl(childControl)
        Next

    End Sub

    Public Sub OpenLink()

        ' Hands the fixed web address to the operating system's default handler.
        System.Diagnostics.Process.Start("http://www.product-site.example/i18n/")

    End Sub
End Class
End Namespace
