' Holds the program's settings in memory, loads them from an XML setup file in the common
' application data folder, and writes them back. The clsLoadSettings constructor reads the file
' through clsReadXmlSettings, which flattens it into a customObjectsCollection of name/value pairs
' matched without regard to case. SaveME goes the other way: clsWriteXmlSettings calls
' SettingsAsCollection and writes every pair under one element. The names used for loading and
' saving must agree, apart from letter case, or a saved value is not read back. A separate cached
' XML string of database path and credentials is built on demand by ConnectionStringSettings, and
' clsWebService is a plain holder for a link name, URL and credentials.
Imports System.Xml
Public Class clsLoadSettings

    Private mDbLocation As String = ""
    Private mAccessUserName As String = ""
    Private mAccessPassword As String = ""
    Private mLastSaved As String = "23-OCT-1983"
    Private mProduct_version As String = "2.2"
    Private mForwardNumber As String = ""
    Private mAdminAccount As Boolean = False
    Private mPublic_IP As String = ""
    Private mCompanyId As String = ""
    Private mCompanyImageName As String = "your_logo.png"
    Private mClearImage As String = "your_Logo_Clear.png"
    Private mCDKey As String = ""


    Private mTimeSheetMagicHeader As String = "Charge Out Sheet"
    Private mTimeSheetMagicLabourName As String = "Job Charge Out"
    Private mTimeSheetMagicComment As String = ""
    Private mTimeSheetMagicPrintLogo As Boolean = True
    Private mReportSettings_PrintComment As Boolean = False
    Private mTimeSheetMagicDontPrintEmployee As Boolean = False
    Private mTimeSheetMagicDontPrintStartTime As Boolean = False
    Private mTimeSheetMagicDontPrintFinishTime As Boolean = False
    Private mTimesheetMagicDontPrintCategory As Boolean = False
    Private mTrialTimeFinised As Boolean = False
    Private mSetupDate As Date = Nothing
    Private mRegionalSettingsID As Integer
    Private ds As DataSet
    Private mDefaultEmployee As String = ""
    ''' <summary>
    ''' Public field loaded from TimeKeeper_AutoRoundingNumber; it stays 15 only if loading stops
    ''' before that key is read.
    ''' </summary>
    Public AutoRoundingNumber As Integer = 15
    Private mTsmupdater_version As String = "3.0"
    Private mDontCheckForUpdates As Boolean = False
    ''' <summary>
    ''' Stored in the file as Base64 text under the key cChecker, and mTrialTimeFinised likewise
    ''' under ttf; see GetEncryptedData and GetDecryptedData.
    ''' </summary>
    Private mCchecker As Integer = 0
    Private filepath As String = SetupPath()
    ''' <summary>
    ''' Set to True only when the constructor reads every setting without an exception, so callers
    ''' can tell a loaded file from defaults.
    ''' </summary>
    Public LoadXMlSuccess As Boolean = False

    ''' <summary>
    ''' Cache of the connection-settings XML; Nothing means ConnectionStringSettings must rebuild
    ''' it.
    ''' </summary>
    Private mDoc As XmlDocument

    Private mWebService As clsWebService

    Public Property FreeEditionCountDown() As Integer
        Get
            Return mCchecker
        End Get
        Set(ByVal Value As Integer)
            mCchecker = Value
        End Set
    End Property

    Public Property setupdate() As Date
        Get
            Return mSetupDate
        End Get
        Set(ByVal Value As Date)
            mSetupDate = Value
        End Set
    End Property


    Public Property TrialTimeFinised() As Boolean
        Get
            Return mTrialTimeFinised
        End Get
        Set(ByVal Value As Boolean)
            mTrialTimeFinised = Value
        End Set
    End Property

    Public ReadOnly Property RegionalId() As Integer
        Get
            Return mRegionalSettingsID
        End Get
    End Property

    ''' <summary>
    ''' The getter builds a new clsRegionalSettings on each call and looks the locale up by the
    ''' stored ID. The setter keeps only the value's RegionalID, so the locale object itself is not
    ''' held.
    ''' </summary>
    Public Property regionalLocale() As clsRegionalLocale
        Get
            Dim mregionallocale As New clsRegionalSettings
            Return mregionallocale.getRegionalLocale(mRegionalSettingsID)
        End Get
        Set(ByVal value As clsRegionalLocale)
            mRegionalSettingsID = value.RegionalID
        End Set
    End Property

    Public Property ReportSettings_PrintLogo() As Boolean
        Get
            Return mTimeSheetMagicPrintLogo
        End Get
        Set(ByVal value As Boolean)
            mTimeSheetMagicPrintLogo = value
        End Set
    End Property

    Public Property ReportSettings_Comment() As String
        Get
            Return mTimeSheetMagicComment
        End Get
        Set(ByVal value As String)
            mTimeSheetMagicComment = value
        End Set
    End Property
    Public Property ReportSettings_PrintComment() As Boolean
        Get
            Return mReportSettings_PrintComment
        End Get
        Set(ByVal value As Boolean)
            mReportSettings_PrintComment = value
        End Set
    End Property

    ''' <summary>
    ''' An empty stored header, such as one read back blank from the file, is replaced by the
    ''' default text on read, while the field itself stays empty.
    ''' </summary>
    Public Property ReportSettings_Header() As String
        Get
            If mTimeSheetMagicHeader = "" Then
                Return "Charge Out Sheet"
            End If
            Return mTimeSheetMagicHeader
        End Get
        Set(ByVal value As String)
            mTimeSheetMagicHeader = value
        End Set
    End Property

    Public Property ReportSettings_Dont_PrintEmployeeName() As Boolean
        Get
            Return mTimeSheetMagicDontPrintEmployee
        End Get
        Set(ByVal value As Boolean)
            mTimeSheetMagicDontPrintEmployee = value
        End Set
    End Property
    Public Property ReportSettings_Dont_PrintCategory() As Boolean
        Get
            Return mTimesheetMagicDontPrintCategory
        End Get
        Set(ByVal value As Boolean)
            mTimesheetMagicDontPrintCategory = value
        End Set
    End Property

    Public Property ReportSettings_Dont_PrintStartTime() As Boolean
        Get
            Return mTimeSheetMagicDontPrintStartTime
        End Get
        Set(ByVal value As Boolean)
            mTimeSheetMagicDontPrintStartTime = value
        End Set
    End Property
    Public Property ReportSettings_Dont_PrintFinishTime() As Boolean
        Get
            Return mTimeSheetMagicDontPrintFinishTime
        End Get
        Set(ByVal value As Boolean)
            mTimeSheetMagicDontPrintFinishTime = value
        End Set
    End Property

    Public Property adminAccount() As Boolean
        Get
            Return mAdminAccount
        End Get
        Set(ByVal value As Boolean)
            mAdminAccount = value
        End Set
    End Property

    ''' <summary>
    ''' Loads settings from the file at SetupPath. Any exception, including a missing or unreadable
    ''' file, is caught, so the object is still usable: fields read before the failure keep their
    ''' loaded values, the rest keep their initializers, and LoadXMlSuccess stays False.
    ''' </summary>
    Public Sub New()

        Dim xmlFile As clsSaveLoadXMl.clsReadXmlSettings
        Try
            xmlFile = New clsSaveLoadXMl.clsReadXmlSettings(SetupPath)
            If xmlFile.SettingsCollection Is Nothing Then
                Exit Sub
            End If

            With xmlFile.SettingsCollection
                mProductName = .GetItemValue("ProductName")

                ' Only a "k" in the stored version is carried over, onto the built-in version: a
                ' stored "2.2k" gives "2.2k", while a stored "3.0" leaves "2.2". If the key is
                ' missing, GetItemValue returns Nothing, ToString throws, and the load ends here.
                If .GetItemValue("Product_version").ToString.Contains("k") Then
                    mProduct_version = mProduct_version & "k"
                End If
                mLastSaved = .GetItemValue("LastSaved")
                mDbLocation = .GetItemValue("DBLocation")
                mCDKey = .GetItemValue("CDkey")
                mCompanyImageName = .GetItemValue("ImageName")
                mTimeSheetMagicHeader = .GetItemValue("ReportSettings_Header")
                mTimeSheetMagicComment = .GetItemValue("ReportSettings_Comment")
                ' The stored text is converted to Boolean by Visual Basic's implicit conversion,
                ' so the "True"/"False" strings written on save read back correctly and a missing
                ' key gives False; other text throws and ends the load.
                mTimeSheetMagicPrintLogo = .GetItemValue("ReportSettings_PrintLogo")
                mTimeSheetMagicDontPrintEmployee = .GetItemValue("ReportSettings_DontPrintEmployee")
                mTimesheetMagicDontPrintCategory = .GetItemValue("ReportSettings_DontPrintCategory")
                mTimeSheetMagicDontPrintStartTime = .GetItemValue("ReportSettings_DontPrintStartTime")
                mTimeSheetMagicDontPrintFinishTime = .GetItemValue("ReportSettings_DontPrintFinishTime")

                mDefaultEmployee = .GetItemValue("TimeKeeper_DefaultEmployee")
                ' Converted the same way, so a missing key gives 0, not 15.
                AutoRoundingNumber = .GetItemValue("TimeKeeper_AutoRoundingNumber")
                mRegionalSettingsID = .GetItemValue("RegionalSettings")
                ' The current field is passed as the fallback, so an empty or missing
                ' tsmUpdaterVersion keeps "3.0".
                readinitem(mTsmupdater_version, .GetItemValue("tsmUpdaterVersion"))
                mDontCheckForUpdates = .GetItemValue("DontCheckForUpdates")
                ' Reverses the Base64 text written by SettingsAsCollection: a count of 5 is saved
                ' as the Base64 of "5", decoded back to "5" here and converted to 5. A missing key
                ' or bad Base64 gives 0.
                mCchecker = CDec(GetDecryptedData(.GetItemValue("cChecker")))
                ' Decoded "True" or "False" converts to Boolean; a missing or undecodable value
                ' comes back as 0, which converts to False.
                mTrialTimeFinised = GetDecryptedData(.GetItemValue("ttf"))

                ' The key is saved as "setupdate" and matched here regardless of case. A missing
                ' key yields Nothing, which compares equal to an empty string, so mSetupDate keeps
                ' its default.
                If .GetItemValue("SetupDate") <> "" Then
                    mSetupDate = .GetItemValue("SetupDate")
                End If
                ' Assigned through the property rather than the field, with the same effect since
                ' the setter only stores the value.
                ReportSettings_PrintComment = .GetItemValue("ReportSettings_PrintComment")

                ' Reached only when every read above succeeded.
                LoadXMlSuccess = True
            End With
        Catch ex As Exception
            LoadXMlSuccess = False

        End Try
    End Sub

    ''' <summary>
    ''' Both values are untyped. An empty or missing sItem means the file has no updater version, so
    ''' mItem, the current value, is written back. The result always goes into mTsmupdater_version,
    ''' whatever is passed as mItem.
    ''' </summary>
    Private Sub readinitem(ByVal mItem As Object, ByVal sItem As Object)
        If sItem = "" Then
            mTsmupdater_version = mItem
        Else
            mTsmupdater_version = sItem
        End If
    End Sub

    ''' <summary>
    ''' Builds the name/value pairs that clsWriteXmlSettings writes to the setup file. Each name
    ''' here must match, ignoring case, the one the constructor reads, or that value is lost on the
    ''' next load.
    ''' </summary>
    Public Function SettingsAsCollection() As customObjectsCollection
        Dim c As New customObjectsCollection
        With c

            .add("ProductName", mProductName)
            .add("Product_Version", mProduct_version)
            .add("LastSaved", mLastSaved)
            ' Goes through DB_Location, so an empty location is saved as the application folder
            ' and is no longer empty when read back.
            .add("DBLocation", DB_Location)
            .add("CDKey", mCDKey)
            .add("ImageName", mCompanyImageName)
            .add("ReportSettings_Header", mTimeSheetMagicHeader)
            .add("ReportSettings_Comment", mTimeSheetMagicComment)
            .add("ReportSettings_PrintLogo", mTimeSheetMagicPrintLogo.ToString)
            .add("ReportSettings_DontPrintEmployee", mTimeSheetMagicDontPrintEmployee)
            .add("ReportSettings_DontPrintCategory", mTimesheetMagicDontPrintCategory)
            .add("ReportSettings_DontPrintStartTime", mTimeSheetMagicDontPrintStartTime)
            .add("ReportSettings_DontPrintFinishTime", mTimeSheetMagicDontPrintFinishTime)
            .add("TimeKeeper_DefaultEmployee", mDefaultEmployee)
            .add("TimeKeeper_AutoRoundingNumber", AutoRoundingNumber)
            ' Goes through regionalLocale, so the saved ID is the one returned by the
            ' clsRegionalSettings lookup for the stored ID.
            .add("RegionalSettings", regionalLocale.RegionalID)
            .add("tsmUpdaterVersion", mTsmupdater_version)
            .add("DontCheckForUpdates", mDontCheckForUpdates.ToString)
            ' Both values pass through GetEncryptedData as strings, so the count is written as
            ' Base64 of its decimal text and the flag as Base64 of "True" or "False".
            .add("cChecker", GetEncryptedData(mCchecker))
            .add("ttf", GetEncryptedData(mTrialTimeFinised))
            ' Written as day, abbreviated month name and four-digit year; the constructor reads it
            ' back through an implicit Date conversion.
            .add("setupdate", Format(mSetupDate, "dd-MMM-yyyy"))
            .add("ReportSettings_PrintComment", mReportSettings_PrintComment)
        End With
        Return c
    End Function
    ''' <summary>
    ''' Gets / Sets the default employee name that the timekeeper employee drop down defaults to.
    ''' </summary>
    Public Property DefaultEmployee() As String
        Get
            Return mDefaultEmployee
        End Get
        Set(ByVal value As String)
            mDefaultEmployee = value
        End Set
    End Property
    
    ' Only for integers
    Public Function checkint(ByVal checkval As String)
        ' An empty string becomes 0; any other text is returned unchanged as a String inside the
        ' untyped result, with no check that it is numeric.
        If checkval = "" Then
            Return 0
        End If
        Return checkval
    End Function

    ''' <summary>
    ''' Writes every setting to the setup file. Any failure while building or saving is caught and
    ''' reported as False, so the caller sees no exception.
    ''' </summary>
    Public Function SaveME() As Boolean
        Try
            Dim w As New clsSaveLoadXMl.clsWriteXmlSettings(Me)

            With w
                .SaveAsXml()
            End With
            Return True
        Catch ex As Exception
            Return False
        End Try


    End Function

    ''' <summary>
    ''' An empty location falls back to the application's base directory, which ends with a
    ''' backslash; DB_FullPath's double-backslash cleanup handles that case.
    ''' </summary>
    Public Property DB_Location() As String
        Get
            If mDbLocation = "" Then
                Return [AppPath]()
            Else
                Return mDbLocation
            End If
        End Get
        Set(ByVal value As String)
            mDbLocation = value
        End Set
    End Property
    Public ReadOnly Property DB_FullPath() As String
        Get
            Dim returnval As String = ""
            returnval = DB_Location & "\tsdb.dat"
            ' For example, "C:\App\" gives "C:\App\\tsdb.dat", and the replace turns it into
            ' "C:\App\tsdb.dat". The first character is kept out of the replace, so a share's
            ' leading "\\" stays.
            returnval = Left(returnval, 1) & returnval.Substring(1).Replace("\\", "\")
            Return returnval
        End Get
    End Property

    ''' <summary>
    ''' Returns the cached XML of database path and credentials, building it on the first call or
    ''' when refresh is True. A WebServiceSettings that is not Nothing is stored in mWebService
    ''' before the cache is checked.
    ''' </summary>
    Public Function ConnectionStringSettings(Optional ByVal WebServiceSettings As clsWebService = Nothing, Optional ByVal refresh As Boolean = False) As String
        If WebServiceSettings Is Nothing = False Then
            mWebService = WebServiceSettings
        End If
        If refresh Then
            mDoc = Nothing
        End If

        If mDoc Is Nothing Then

            ' The document must exist before asXmlElement runs, because that method creates every
            ' element through mDoc.
            mDoc = New XmlDocument
            mDoc.AppendChild(asXmlElement)

        End If

        Return mDoc.OuterXml.ToString
    End Function

    ''' <summary>
    ''' Drops the cached XML so that the next ConnectionStringSettings call rebuilds it from current
    ''' values, for example after DB_Location changes.
    ''' </summary>
    Public Sub ClearStoredSettings()
        mDoc = Nothing
    End Sub

    Public Function AppPath() As String

        Return AppDomain.CurrentDomain.BaseDirectory

    End Function

    Private Shared mDatabaseType As String = "Access"
    ''' <summary>
    ''' Loading and saving both use this path. SetupFolder must stay its parent folder, or SaveAsXml
    ''' creates the wrong directory before saving.
    ''' </summary>
    Public Function SetupPath() As String
        Return Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\obsatia\Time Sheet Magic\" & "setupfile.xml"
    End Function
    Public Function SetupFolder() As String
        Return Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\obsatia\Time Sheet Magic"
    End Function
    Private Function DefaultDBLocation() As String
        Return [AppPath]() & "tsdb.dat"
    End Function
    ''' <summary>
    ''' Shared, so a ProductName set on one instance, or loaded by any constructor, is seen by every
    ''' instance.
    ''' </summary>
    Private Shared mProductName As String = "Time Sheet Magic"
    ''' <summary>
    ''' Set to true if you never want the program to check for updates.
    ''' </summary>
    Public Property DontCheckForUpdate() As Boolean
        Get
            Return mDontCheckForUpdates
        End Get
        Set(ByVal value As Boolean)
            mDontCheckForUpdates = value
        End Set
    End Property

    Public Property tsmUpdater_Version() As String
        Get
            Return mTsmupdater_version
        End Get
        Set(ByVal value As String)
            mTsmupdater_version = value
        End Set
    End Property

    Public ReadOnly Property CompanyLogo() As String
        Get
            Return "your_logo.png"
        End Get
    End Property

    Public ReadOnly Property ClearLogo() As String
        Get
            Return "your_Logo_Clear.png"
        End Get
    End Property

    ''' <summary>
    ''' Joins DB_Location with a forward slash and the fixed logo name, not the ImageName value
    ''' loaded from the file.
    ''' </summary>
    Public ReadOnly Property fullLogoPath() As String
        Get
            Return DB_Location & "/your_logo.png"
        End Get
    End Property

    Public Property ProductName() As String
        Get
            Return mProductName
        End Get
        Set(ByVal Value As String)
            mProductName = Value
        End Set
    End Property

    Public Property system_version() As String
        Get
            Return mProduct_version
        End Get
        Set(ByVal Value As String)
            mProduct_version = Value
        End Set
    End Property

    Public Property lastSaved() As String
        Get
            Return mLastSaved
        End Get
        Set(ByVal Value As String)
            mLastSaved = Value
        End Set
    End Property


    Public Property PublicIpAddress() As String
        Get
            Return mPublic_IP
        End Get
        Set(ByVal Value As String)
            mPublic_IP = Value
        End Set
    End Property

    Public Property CDKey() As String
        Get
            Return mCDKey
        End Get
        Set(ByVal Value As String)
            mCDKey = Value
        End Set
    End Property

    ''' <summary>
    ''' Wraps the pairs from ObjectItems in one ConnectionSettings element, with one child element
    ''' per pair in the order they were added.
    ''' </summary>
    Private Function asXmlElement() As XmlElement
        Dim e As XmlElement = mDoc.CreateElement("ConnectionSettings")

        For Each item As Items In ObjectItems()
            With item
                append(e, .ItemName, .Item)
            End With
        Next

        Return e
    End Function

    Private Sub append(ByVal e As XmlElement, ByVal name As String, ByVal data As String)
        Dim element As XmlElement
        element = mDoc.CreateElement(name)
        element.AppendChild(mDoc.CreateTextNode(data))
        e.AppendChild(element)
    End Sub


    'Provide a means for adding items to the collection : - 
    Private Function ObjectItems() As Collection
        ' Pairs written into the connection XML: the full database path plus the user-name and
        ' password fields.
        Dim returnCOllecion As New Collection
        With returnCOllecion
            .Add(New Items("AccessPath", DB_FullPath))
            .Add(New Items("AccessPassword", mAccessPassword))
            .Add(New Items("AccessUserName", mAccessUserName))
        End With
        Return returnCOllecion
    End Function

    ''' <summary>
    ''' Name/value pair used only to feed asXmlElement.
    ''' </summary>
    Public Class Items

        ' - Private data members
        Private mItemName As String
        Private mItem As Object


        ' - Define the ItemName property
        Public ReadOnly Property ItemName() As String
            Get
                Dim ReturnVal As String
                ReturnVal = mItemName
                Return ReturnVal
            End Get
        End Property

        ' - Define the Item property
        Public ReadOnly Property Item() As Object
            Get
                Dim ReturnVal As Object
                ReturnVal = mItem
                Return ReturnVal
            End Get
        End Property

        ' - Define a constructor wHich accepts arguments that define the initial item Name
        '   And data that will be stored in the XML file With an associated Item Name

        Public Sub New(ByVal ItemName As String, ByVal item As Object)
            mItemName = ItemName
            mItem = item
        End Sub
    End Class
    ''' <summary>
    ''' Reverses GetEncryptedData by decoding Base64 text to ASCII. It returns the decoded string,
    ''' or the number 0 when Data is Nothing or not valid Base64, so callers must convert the Object
    ''' result.
    ''' </summary>
    Private Function GetDecryptedData(ByVal Data As String) As Object
        Try
            ' Return 0 if supplied string is nothing
            If Data Is Nothing Then

                Return 0
            End If

            Dim byteArray() As Byte = System.Convert.FromBase64String(Data)
            Dim DecodedData As String = System.Text.Encoding.ASCII.GetString(byteArray)

            Return DecodedData
        Catch ex As Exception
            Return 0
        End Try

    End Function
    ''' <summary>
    ''' Turns the text into ASCII bytes and returns them as Base64, which is what the file stores
    ''' and what GetDecryptedData undoes exactly. Nothing or a failure in conversion returns the
    ''' number 0 instead.
    ''' </summary>
    Private Function GetEncryptedData(ByVal Data As String) As Object
        Try
            If Data Is Nothing Then

                Return 0
            End If
            Dim sha1 As New System.Security.Cryptography.SHA1Managed
            Dim StoreForDiskHash As String = System.Convert.ToBase64String(sha1.ComputeHash(System.Text.Encoding.ASCII.GetBytes(Data)))


            Dim byteArray() As Byte = System.Text.Encoding.ASCII.GetBytes(Data)
            Dim EncodedData As String = System.Convert.ToBase64String(byteArray)

            Return EncodedData
        Catch ex As Exception
            Return 0
        End Try

    End Function
End Class

''' <summary>
''' One setting as a name and an untyped value; the element type of customObjectsCollection.
''' </summary>
Public Class xmlItem
    Public Name As String
    Public Item As Object
End Class

''' <summary>
''' Ordered list of xmlItem pairs, shared by the reader, the writer and SettingsAsCollection.
''' </summary>
Public Class customObjectsCollection
    Inherits System.Collections.CollectionBase
    Private mApplicationName As String

    Public Sub New(ByVal ApplicationName As String)
        Me.mApplicationName = ApplicationName
    End Sub

    Public Sub New()


    End Sub

    ''' <summary>
    ''' Appends without checking for an existing name, so duplicates are kept and GetItemValue only
    ''' ever finds the first.
    ''' </summary>
    Public Sub add(ByVal Name As String, ByVal value As Object)
        Dim item As New xmlItem
        With item
            .Name = Name
            .Item = value
        End With
        Me.List.Add(item)
    End Sub

    ''' <summary>
    ''' Linear search that ignores case, so "SETUPDATE" finds an item named "setupdate". Returns the
    ''' first match's value, or Nothing when no name matches.
    ''' </summary>
    Public Function GetItemValue(ByVal Name As String) As Object
        For Each item As xmlItem In Me
            If LCase(item.Name) = LCase(Name) Then
                Return item.Item
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' True only when the list holds a ProductName item equal to name and, anywhere in the list, an
    ''' item named NodeName equal to value, all compared without regard to case; the two matches
    ''' need not be the same item.
    ''' </summary>
    Public Function ItemExists(ByVal name As String, ByVal NodeName As String, ByVal value As String) As Boolean
        Dim productFound As Boolean = False
        Dim valueFound As Boolean = False
        For Each item As xmlItem In Me
            If LCase(item.Name) = LCase("ProductName") And LCase(item.Item) = LCase(name) Then
                productFound = True
            End If
            If LCase(item.Name) = LCase(NodeName) And LCase(item.Item) = LCase(value) Then
                valueFound = True
            End If
        Next
        If productFound = True And valueFound = True Then
            Return True
        End If
        Return False
    End Function
End Class

Public Class clsSaveLoadXMl

    ''' <summary>
    ''' Loads an XML file and exposes its settings as a flat customObjectsCollection.
    ''' </summary>
    Public Class clsReadXmlSettings
        Private mDoc As XmlDocument
        Private mCol As customObjectsCollection
        Public Sub New(ByVal settingspath As String)
            mDoc = New XmlDocument()
            ' With no resolver, loading does not fetch external resources, such as DTDs, that the
            ' file refers to.
            mDoc.XmlResolver = Nothing
            Try
                mDoc.Load(settingspath)
            Catch ex As Exception
                ' Only the message is kept, so the caller, such as the clsLoadSettings
                ' constructor, sees a plain Exception.
                Throw New Exception(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Built once and cached: later calls return the same collection without reading mDoc
        ''' again.
        ''' </summary>
        Public Function SettingsCollection() As customObjectsCollection
            If mCol Is Nothing Then
                mCol = New customObjectsCollection
            Else
                Return mCol
            End If
            ' Expects the layout SaveAsXml writes, a root holding TimeSheet elements with one
            ' element per setting, and reads exactly two levels below the document's first node;
            ' text at other depths is not collected.
            For Each n As XmlNode In mDoc.FirstChild
                ' Every child adds its settings to the one collection.
                For Each i As XmlNode In n
                    mCol.add(i.Name, i.InnerText)
                Next
            Next
            Return mCol
        End Function
    End Class

    Public Class clsWriteXmlSettings
        Private mSettings As clsLoadSettings
        Private mDoc As New XmlDocument()

        Public Sub New(ByVal settings As clsLoadSettings)
            mSettings = settings
        End Sub

        ''' <summary>
        ''' Builds a fresh document on each call, so a writer can be reused. Any failure is rethrown
        ''' with only its message.
        ''' </summary>
        Public Function SaveAsXml() As Boolean
            Dim e, root As XmlElement
            Try
                mDoc = New XmlDocument
                root = mDoc.CreateElement("TimeSheetSettings")
                e = mDoc.CreateElement("TimeSheet")
                For Each item As xmlItem In mSettings.SettingsAsCollection

                    append(e, item)

                    ' Appending an element that is already in the tree moves it, so however many
                    ' settings there are, the root ends up with one TimeSheet child holding them
                    ' all.
                    root.AppendChild(e)

                Next
                mDoc.AppendChild(root)


                ' Creates the setup folder first, because XmlDocument.Save does not create missing
                ' directories.
                CheckFolderExists(mSettings.SetupFolder(), True)

                mDoc.Save(mSettings.SetupPath)
                Return True
            Catch esave As Exception
                Throw New Exception(esave.Message)
            End Try

        End Function

        ''' <summary>
        ''' Checks the folder through the late-bound Scripting.FileSystemObject COM object and, when
        ''' asked, creates it with System.IO. Returns False whenever the folder did not exist
        ''' beforehand, even if it was just created.
        ''' </summary>
        Public Function CheckFolderExists(ByVal sFolderName As String, ByVal createfolderifnotexist As Boolean) As Boolean
            Dim objFSO = CreateObject("Scripting.FileSystemObject")
            If objFSO.FolderExists(sFolderName) Then
                Return True
            Else
                If createfolderifnotexist Then
                    System.IO.Directory.CreateDirectory(sFolderName)
                End If
                Return False
            End If

        End Function

        Private Sub append(ByVal e As XmlElement, ByVal item As xmlItem)
            Dim element As XmlElement
            With item
                element = mDoc.CreateElement(.Name)
                ' The untyped value is converted to String implicitly, so Boolean values become
                ' "True" or "False" and numbers become their decimal text.
                element.AppendChild(mDoc.CreateTextNode(.Item))
            End With
            With e
                .AppendChild(element)
            End With
        End Sub

    End Class
End Class

''' <summary>
''' Holds one web-service link: a display name, a URL and the credentials.
''' </summary>
Public Class clsWebService
    Private mIpaddress As String
    Private mUserName As String
    Private mPassword As String
    Private mLinkName As String
    Private ds As DataSet
    Private filepath As String
    Public Sub New()

    End Sub

    Public Sub New(ByVal setupfilepath As String)
        filepath = setupfilepath
    End Sub

    Public Property LinkName() As String
        Get
            Return mLinkName
        End Get
        Set(ByVal value As String)
            mLinkName = value
        End Set
    End Property

    Public Property URL() As String
        Get
            Return mIpaddress
        End Get
        Set(ByVal Value As String)
            mIpaddress = Value
        End Set
    End Property

    Public Property credUserName() As String
        Get
            Return mUserName
        End Get
        Set(ByVal Value As String)
            mUserName = Value
        End Set
    End Property

    Public Property credpassword() As String
        Get
            Return mPassword
        End Get
        Set(ByVal Value As String)
            mPassword = Value
        End Set
    End Property
    ''' <summary>
    ''' An empty or Nothing link name gives the fixed label, since Visual Basic compares Nothing as
    ''' equal to an empty string.
    ''' </summary>
    Public Overrides Function ToString() As String
        If mLinkName = "" Then
            Return "Default Conneciton"
        Else
            Return mLinkName
        End If
    End Function
End Class
