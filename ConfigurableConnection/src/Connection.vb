Imports System.IO
Imports System.Xml.Linq

''' <summary>
''' Shared-only access to one XML settings file holding five connection entries, each with
''' DataSource, InitialCatalog, UserID and Password. The element names written here must match
''' those read and written by every Get and Save method.
''' </summary>
Public NotInheritable Class Connection

    ''' <summary>
    ''' Every file path in this class is built from this folder plus "\Settings.XAML", except in
    ''' Reset, which repeats the full path as a literal. Change both together.
    ''' </summary>
    Shared dir As String = "C:\ProgramData\Renriren\IQProduction"

    ''' <summary>
    ''' This runs once per application domain, before the first use of any member, so the file
    ''' normally exists by the time a Get or Save loads it. If the file is deleted later,
    ''' nothing recreates it until CreateConnectionFile or Reset is called, and loads throw
    ''' FileNotFoundException.
    ''' </summary>
    Shared Sub New()
        CreateConnectionFile()
    End Sub

    ''' <summary>
    ''' Create the connection file and fill in default information ready to be used.
    ''' </summary>
    Public Shared Sub CreateConnectionFile()

        ' An existing file is never overwritten or repaired here, so edited settings survive
        ' restarts. A file with missing entries stays that way until Reset.
        If Not System.IO.File.Exists(dir & "\Settings.XAML") Then
            ' CreateDirectory does nothing when the folder already exists and also creates any
            ' missing parent folders, so no separate check is needed.
            System.IO.Directory.CreateDirectory(dir)

            Dim xdeclaration As New XDeclaration("1.0", "UTF-8", "yes")
            Dim xml = New XDocument(xdeclaration,
                    New XElement("Settings",
                        New XElement("Connections",
                            New XElement("ConnectionStrings",
                                New XElement("CommonServiceRepair",
                                    New XElement("DataSource", "dbserver.example\Production"),
                                    New XElement("InitialCatalog", "CommonSeviceRepair"),
                                    New XElement("UserID", "temp"),
                                    New XElement("Password", "")),
                                New XElement("XGardIQ",
                                    New XElement("DataSource", "dbserver.example\Production"),
                                    New XElement("InitialCatalog", "XGardIQ"),
                                    New XElement("UserID", "temp"),
                                    New XElement("Password", "")),
                                New XElement("HarmonyData",
                                    New XElement("DataSource", "dbserver.example\Production"),
                                    New XElement("InitialCatalog", "HarmonyData"),
                                    New XElement("UserID", "temp"),
                                    New XElement("Password", "")),
                                    New XElement("Gasmaster",
                                    New XElement("DataSource", "dbserver.example\Production"),
                                    New XElement("InitialCatalog", "Gasmaster"),
                                    New XElement("UserID", "temp"),
                                    New XElement("Password", "")),
                                 New XElement("EFACS",
                                    New XElement("DataSource", "dbserver.example\Production"),
                                    New XElement("InitialCatalog", "EFACS_spoof LIVE"),
                                    New XElement("UserID", "temp"),
                                    New XElement("Password", ""))
                                    )
                            )
                        )
                    )

            ' Save overwrites any file, but the check above means this only runs when no file
            ' was there.
            xml.Save(dir & "\Settings.XAML")
        End If
    End Sub

    ''' <summary>
    ''' Reset the files to the default setting information, deleting the old file.
    ''' </summary>
    Public Shared Sub Reset()
        ' File.Delete does not throw when the file is absent, so Reset also works after a
        ' manual delete. The folder must still exist, which the shared constructor normally
        ' ensures.
        System.IO.File.Delete("C:\ProgramData\Renriren\IQProduction\Settings.XAML")
        Dim xdeclaration As New XDeclaration("1.0", "UTF-8", "yes")
        ' This tree must stay identical to the one in CreateConnectionFile, or a reset file
        ' differs from a freshly created one.
        Dim xml = New XDocument(xdeclaration,
                    New XElement("Settings",
                        New XElement("Connections",
                            New XElement("ConnectionStrings",
                                New XElement("CommonServiceRepair",
                                    New XElement("DataSource", "dbserver.example\Production"),
                                    New XElement("InitialCatalog", "CommonSeviceRepair"),
                                    New XElement("UserID", "temp"),
                                    New XElement("Password", "")),
                                New XElement("XGardIQ",
                                    New XElement("DataSource", "dbserver.example\Production"),
                                    New XElement("InitialCatalog", "XGardIQ"),
                                    New XElement("UserID", "temp"),
                                    New XElement("Password", "")),
                                New XElement("HarmonyData",
                                    New XElement("DataSource", "dbserver.example\Production"),
                                    New XElement("InitialCatalog", "HarmonyData"),
                                    New XElement("UserID", "temp"),
                                    New XElement("Password", "")),
                                New XElement("Gasmaster",
                                    New XElement("DataSource", "dbserver.example\Production"),
                                    New XElement("InitialCatalog", "Gasmaster"),
                                    New XElement("UserID", "temp"),
                                    New XElement("Password", "")),
                                 New XElement("EFACS",
                                    New XElement("DataSource", "dbserver.example\Production"),
                                    New XElement("InitialCatalog", "EFACS_spoof LIVE"),
                                    New XElement("UserID", "temp"),
                                    New XElement("Password", ""))
                                    )
                            )
                        )
                    )
        xml.Save(dir & "\Settings.XAML")
    End Sub

    ''' <summary>
    ''' Get the setup of the common connection string, if the file is not found, create the default connection string.
    ''' </summary>
    ''' <returns>SQL Connection String</returns>
    Public Shared Function GetCommonString() As String

        ' A file that is not well-formed XML makes Load throw XmlException.
        Dim xml = XDocument.Load(dir & "\Settings.XAML")
        ' Each step narrows a sequence rather than a single element. A missing Connections,
        ' ConnectionStrings or entry element therefore gives an empty sequence instead of an
        ' exception.
        Dim Connections = xml.Root.Elements("Connections")
        Dim ConnectionString = Connections.Elements("ConnectionStrings")
        Dim ConString = ConnectionString.Elements("CommonServiceRepair")

        ' The Value extension on a sequence reads the first element and yields Nothing when
        ' there is none, which String.Format writes as empty. With the defaults the result is
        ' "Data Source='dbserver.example\Production';Initial Catalog='CommonSeviceRepair';User
        ' ID='temp';Password='';". Each value is wrapped in single quotes, and any single
        ' quote inside a value is doubled.
        Return String.Format(
            "Data Source='{0}';Initial Catalog='{1}';User ID='{2}';Password='{3}';",
            QuoteValue(ConString.Elements("DataSource").Value),
            QuoteValue(ConString.Elements("InitialCatalog").Value),
            QuoteValue(ConString.Elements("UserID").Value),
            QuoteValue(ConString.Elements("Password").Value))

    End Function

    ''' <summary>
    ''' Get the setup of the xgard connection string, if the file is not found, create the default connection string.
    ''' </summary>
    ''' <returns>SQL Connection String</returns>
    Public Shared Function GetXgardString() As String

        ' Same rules as GetCommonString, reading the XGardIQ entry.
        Dim xml = XDocument.Load(dir & "\Settings.XAML")
        Dim Connections = xml.Root.Elements("Connections")
        Dim ConnectionString = Connections.Elements("ConnectionStrings")
        Dim ConString = ConnectionString.Elements("XGardIQ")

        Return String.Format(
            "Data Source='{0}';Initial Catalog='{1}';User ID='{2}';Password='{3}';",
            QuoteValue(ConString.Elements("DataSource").Value),
            QuoteValue(ConString.Elements("InitialCatalog").Value),
            QuoteValue(ConString.Elements("UserID").Value),
            QuoteValue(ConString.Elements("Password").Value))

    End Function

    ''' <summary>
    ''' Get the setup of the harmony connection string, if the file is not found, create the default connection string.
    ''' </summary>
    ''' <returns>SQL Connection String</returns>
    Public Shared Function GetHarmonyString() As String

        ' Same rules as GetCommonString, reading the HarmonyData entry.
        Dim xml = XDocument.Load(dir & "\Settings.XAML")
        Dim Connections = xml.Root.Elements("Connections")
        Dim ConnectionString = Connections.Elements("ConnectionStrings")
        Dim ConString = ConnectionString.Elements("HarmonyData")

        Return String.Format(
            "Data Source='{0}';Initial Catalog='{1}';User ID='{2}';Password='{3}';",
            QuoteValue(ConString.Elements("DataSource").Value),
            QuoteValue(ConString.Elements("InitialCatalog").Value),
            QuoteValue(ConString.Elements("UserID").Value),
            QuoteValue(ConString.Elements("Password").Value))

    End Function

    ''' <summary>
    ''' Get the setup of the Gasmaster connection string, if the file is not found, create the default connection string.
    ''' </summary>
    ''' <returns>SQL Connection String</returns>
    Public Shared Function GetGasmasterIIIString() As String

        ' Same rules as GetCommonString, reading the Gasmaster entry.
        Dim xml = XDocument.Load(dir & "\Settings.XAML")
        Dim Connections = xml.Root.Elements("Connections")
        Dim ConnectionString = Connections.Elements("ConnectionStrings")
        Dim ConString = ConnectionString.Elements("Gasmaster")

        Return String.Format(
            "Data Source='{0}';Initial Catalog='{1}';User ID='{2}';Password='{3}';",
            QuoteValue(ConString.Elements("DataSource").Value),
            QuoteValue(ConString.Elements("InitialCatalog").Value),
            QuoteValue(ConString.Elements("UserID").Value),
            QuoteValue(ConString.Elements("Password").Value))

    End Function

    ''' <summary>
    ''' Get the setup of the EFACS connection string, if the file is not found, create the default connection string
    ''' </summary>
    ''' <returns>SQL Connection String</returns>
    Public Shared Function GetEFACSString() As String

        ' Same rules as GetCommonString, reading the EFACS entry.
        Dim xml = XDocument.Load(dir & "\Settings.XAML")
        Dim Connections = xml.Root.Elements("Connections")
        Dim ConnectionString = Connections.Elements("ConnectionStrings")
        Dim ConString = ConnectionString.Elements("EFACS")

        Return String.Format(
            "Data Source='{0}';Initial Catalog='{1}';User ID='{2}';Password='{3}';",
            QuoteValue(ConString.Elements("DataSource").Value),
            QuoteValue(ConString.Elements("InitialCatalog").Value),
            QuoteValue(ConString.Elements("UserID").Value),
            QuoteValue(ConString.Elements("Password").Value))

    End Function

    ''' <summary>
    ''' Save the variables to the common connection string
    ''' </summary>
    ''' <param name="Server">Server for the database to look into, eg "localhost"</param>
    ''' <param name="Database">Database name to query</param>
    ''' <param name="User">User name for the database for access</param>
    ''' <param name="Pass">Password for the user to access the database</param>
    Public Shared Sub SaveCommonString(ByVal Server As String, ByVal Database As String, ByVal User As String, ByVal Pass As String)
        ' The file is reloaded on each save so that changes to the other four entries are
        ' kept. The whole file is then rewritten.
        Dim doc As XElement = XDocument.Load(dir & "\Settings.XAML").Root
        ' Setting Value on a sequence changes only its first element and does nothing when the
        ' entry or field is missing, so a save never adds elements. Passing Nothing throws
        ' ArgumentNullException before the file is written.
        doc.Elements("Connections").Elements("ConnectionStrings").Elements("CommonServiceRepair").Elements("DataSource").Value = Server
        doc.Elements("Connections").Elements("ConnectionStrings").Elements("CommonServiceRepair").Elements("InitialCatalog").Value() = Database
        doc.Elements("Connections").Elements("ConnectionStrings").Elements("CommonServiceRepair").Elements("UserID").Value() = User
        doc.Elements("Connections").Elements("ConnectionStrings").Elements("CommonServiceRepair").Elements("Password").Value() = Pass
        ' Nothing reaches disk until this line, so an exception in any of the four assignments
        ' leaves the file as it was.
        doc.Save(dir & "\Settings.XAML")
    End Sub

    ''' <summary>
    ''' Save the variables to the xgard connection string
    ''' </summary>
    ''' <param name="Server">Server for the database to look into, eg "localhost"</param>
    ''' <param name="Database">Database name to query</param>
    ''' <param name="User">User name for the database for access</param>
    ''' <param name="Pass">Password for the user to access the database</param>
    Public Shared Sub SaveXGardString(ByVal Server As String, ByVal Database As String, ByVal User As String, ByVal Pass As String)
        ' Same rules as SaveCommonString, for the XGardIQ entry.
        Dim doc As XElement = XDocument.Load(dir & "\Settings.XAML").Root
        doc.Elements("Connections").Elements("ConnectionStrings").Elements("XGardIQ").Elements("DataSource").Value = Server
        doc.Elements("Connections").Elements("ConnectionStrings").Elements("XGardIQ").Elements("InitialCatalog").Value() = Database
        doc.Elements("Connections").Elements("ConnectionStrings").Elements("XGardIQ").Elements("UserID").Value() = User
        doc.Elements("Connections").Elements("ConnectionStrings").Elements("XGardIQ").Elements("Password").Value() = Pass
        doc.Save(dir & "\Settings.XAML")
    End Sub

    ''' <summary>
    ''' Save the variables to the harmony connection string
    ''' </summary>
    ''' <param name="Server">Server for the database to look into, eg "localhost"</param>
    ''' <param name="Database">Database name to query</param>
    ''' <param name="User">User name for the database for access</param>
    ''' <param name="Pass">Password for the user to access the database</param>
    Public Shared Sub SaveHarmonyString(ByVal Server As String, ByVal Database As String, ByVal User As String, ByVal Pass As String)
        ' Same rules as SaveCommonString, for the HarmonyData entry.
        Dim doc As XElement = XDocument.Load(dir & "\Settings.XAML").Root
        doc.Elements("Connections").Elements("ConnectionStrings").Elements("HarmonyData").Elements("DataSource").Value = Server
        doc.Elements("Connections").Elements("ConnectionStrings").Elements("HarmonyData").Elements("InitialCatalog").Value() = Database
        doc.Elements("Connections").Elements("ConnectionStrings").Elements("HarmonyData").Elements("UserID").Value() = User
        doc.Elements("Connections").Elements("ConnectionStrings").Elements("HarmonyData").Elements("Password").Value() = Pass
        doc.Save(dir & "\Settings.XAML")
    End Sub

    ''' <summary>
    ''' Save the variables to the Gasmaster connection string
    ''' </summary>
    ''' <param name="Server">Server for the database to look into, eg "localhost"</param>
    ''' <param name="Database">Database name to query</param>
    ''' <param name="User">User name for the database for access</param>
    ''' <param name="Pass">Password for the user to access the database</param>
    Public Shared Sub SaveGasmasterIIIString(ByVal Server As String, ByVal Database As String, ByVal User As String, ByVal Pass As String)
        ' Same rules as SaveCommonString, for the Gasmaster entry.
        Dim doc As XElement = XDocument.Load(dir & "\Settings.XAML").Root
        doc.Elements("Connections").Elements("ConnectionStrings").Elements("Gasmaster").Elements("DataSource").Value = Server
        doc.Elements("Connections").Elements("ConnectionStrings").Elements("Gasmaster").Elements("InitialCatalog").Value() = Database
        doc.Elements("Connections").Elements("ConnectionStrings").Elements("Gasmaster").Elements("UserID").Value() = User
        doc.Elements("Connections").Elements("ConnectionStrings").Elements("Gasmaster").Elements("Password").Value() = Pass
        doc.Save(dir & "\Settings.XAML")
    End Sub

    ''' <summary>
    ''' Save the variables to the EFACS connection string
    ''' </summary>
    ''' <param name="Server">Server for the database to look into, eg "localhost"</param>
    ''' <param name="Database">Database name to query</param>
    ''' <param name="User">User name for the database for access</param>
    ''' <param name="Pass">Password for the user to access the database</param>
    Public Shared Sub SaveEFACSString(ByVal Server As String, ByVal Database As String, ByVal User As String, ByVal Pass As String)
        ' Same rules as SaveCommonString, for the EFACS entry.
        Dim doc As XElement = XDocument.Load(dir & "\Settings.XAML").Root
        doc.Elements("Connections").Elements("ConnectionStrings").Elements("EFACS").Elements("DataSource").Value = Server
        doc.Elements("Connections").Elements("ConnectionStrings").Elements("EFACS").Elements("InitialCatalog").Value() = Database
        doc.Elements("Connections").Elements("ConnectionStrings").Elements("EFACS").Elements("UserID").Value() = User
        doc.Elements("Connections").Elements("ConnectionStrings").Elements("EFACS").Elements("Password").Value() = Pass
        doc.Save(dir & "\Settings.XAML")
    End Sub

    Private Shared Function QuoteValue(ByVal value As String) As String
        If value Is Nothing Then Return Nothing
        Return value.Replace("'", "''")
    End Function
End Class
