Option Explicit On
Imports System.Reflection
Imports System.Security.Cryptography
Imports MELRADEXStdBaseLib.MELRADEXBase
Imports MELRADEXStdBaseWLib
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Text
Imports NorriVik
Imports NorriVik.DataHelper

Namespace NorriVik
''' <summary>
''' Holds one organisation's license state for a running product. A signed license XML string is
''' parsed into a read-only primary DBLicense, and a second, editable DBLicense records usage and
''' client activations. Both are folded into per-product MELRADEX_LicenseSummary entries, each with
''' a dictionary of active machines keyed by upper-cased computer name. The call order matters: a
''' primary license must be loaded first, because loading a temp license, CreateTempLicenseDB and
''' MergeInTempLicense all read m_PrimaryLicenseDB and add to the summaries the primary load has
''' just reset. After that, UseLicense, IncrementLicenseUsage and SaveLicenseChanges edit the state,
''' and TempLicenseXML re-signs the temp database so it can be written to disk.
''' </summary>
Public Class MELRADEXLicense
    Implements IDisposable

    ''' <summary>
    ''' Every MELRADEXEnter call uses this as the prefix of its trace name, so entry and exit
    ''' records for this class can be grouped in the log.
    ''' </summary>
    Private Const ModuleName As String = "MELRADEXLicense"

    ''' <summary>
    ''' Only a non-temp load fills the org and group fields below, from the first LicensePackages
    ''' and LicenseGroups rows. They keep their old values when a temp license is loaded, and until
    ''' the first primary load they are empty or zero.
    ''' </summary>
    Private m_LicensedOrgName As String = ""
    Private m_LicensedOrgId As Integer
    Private m_LicensedGroupName As String = ""
    ''' <summary>
    ''' Primary product of the license group. 
    ''' </summary>
    ''' <remarks></remarks>
    Private m_PrimaryProductId As ProductIds = ProductIds.None
    ''' <summary>
    ''' Product summary entries
    ''' </summary>
    ''' <remarks>
    ''' Empty entry index by product 0 represents overall summary data.
    ''' Note that the license can get messed up if we are supporting more than one product since used
    ''' licenses can be used in any compatible product so we actually end up licensing everything as a group... </remarks>
    Private m_LicenseSummaries As Generic.Dictionary(Of ProductIds, MELRADEX_LicenseSummary)
    ''' <summary>
    ''' This is the primary license database.  It is read only. 
    ''' </summary>
    ''' <remarks>All the validation is done once when loading the data and it is not revalidated </remarks>
    Private m_PrimaryLicenseDB As DBLicense
    ''' <summary>
    ''' The signed primary license text is kept exactly as it was loaded. PrimaryLicenseXML returns
    ''' it unchanged, so the primary file written by SaveLicenseChangesToFile still verifies against
    ''' the embedded public key.
    ''' </summary>
    Private m_PrimaryLicenseString As String
    ''' <summary>
    ''' This contains the primary licenses plus any temporary license information provided
    ''' </summary>
    ''' <remarks></remarks>
    Private m_TempLicenseDB As DBLicense
    ''' <summary>
    ''' All products allowing activation
    ''' </summary>
    ''' <remarks></remarks>
    Private _AllProductsAllowingActivation As HashSet(Of ProductIds)

    ''' <summary>
    ''' All products allowing activation
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property AllProductsAllowingActivation As HashSet(Of ProductIds)
        Get
            ' The set is built on first use and never rebuilt, and the property hands out this
            ' same instance. Anything added to or removed from the returned set therefore changes
            ' how ProductsAllowingActivation, MergeInTempLicense and SaveLicenseChanges treat that
            ' product for the rest of this object's life.
            If _AllProductsAllowingActivation Is Nothing Then
                _AllProductsAllowingActivation = New HashSet(Of ProductIds)
                With _AllProductsAllowingActivation
                    .Add(ProductIds.DesktopChangeValidator)
                    .Add(ProductIds.DataSetValidator)
                    .Add(ProductIds.DateTimeValidation)
                    .Add(ProductIds.OutlookUtilities)
                    .Add(ProductIds.LanguageEditor)
                    .Add(ProductIds.VBase)
                    .Add(ProductIds.TimeSlipAdjustments)
                    .Add(ProductIds.FolderActivityMonitor)
                    .Add(ProductIds.PasswordPursuit)
                    .Add(ProductIds.FileTypeIdentifier)
                    .Add(ProductIds.FoldersAndShares)
                    .Add(ProductIds.DesktopAccessTracker)
                    .Add(ProductIds.SPWindowsController)
                    .Add(ProductIds.SPWindowsInstallerManagement)
                    .Add(ProductIds.SPFolderChangeDeletionHandler)
                    .Add(ProductIds.SPBigFileEdit)
                    .Add(ProductIds.DLLParameterValidation)
                    .Add(ProductIds.SPCountryList)
                    .Add(ProductIds.SPSQL)
                    .Add(ProductIds.Docs2Markdown)
                End With
            End If
            ' ProductsAllowingActivation, MergeInTempLicense and SaveLicenseChanges all test
            ' product ids against this set before they keep or create client activation rows.
            Return _AllProductsAllowingActivation
        End Get
    End Property

    ''' <summary>
    ''' Empty until LoadLicenseString has loaded a primary license. A temp license load leaves the
    ''' value untouched.
    ''' </summary>
    Public ReadOnly Property LicensedOrgName() As String
        Get
            Return m_LicensedOrgName
        End Get
    End Property

    ''' <summary>
    ''' Converted with CInt from the string OrgId of the primary license package. MergeInTempLicense
    ''' compares temp license org ids against this value, through ToString or CInt.
    ''' </summary>
    Public ReadOnly Property LicensedOrgId() As Integer
        Get
            Return m_LicensedOrgId
        End Get
    End Property

    Public ReadOnly Property LicensedGroupName() As String
        Get
            Return m_LicensedGroupName
        End Get
    End Property

    ''' <summary>
    ''' This default indexer never returns Nothing. When a product has no entry yet, an empty
    ''' summary is created and stored, so just reading a product adds it to LicenseSummaries. That
    ''' also means SaveLicenseChanges and the debug dump in LoadLicenseString will iterate it. The
    ''' dictionary itself is also created here if no load has run yet.
    ''' </summary>
    Default Public ReadOnly Property LicenseSummary(ByVal ProductId As ProductIds) As MELRADEX_LicenseSummary
        Get
            Dim lsSummary As MELRADEX_LicenseSummary = Nothing
            If m_LicenseSummaries Is Nothing Then
                m_LicenseSummaries = New Generic.Dictionary(Of ProductIds, MELRADEX_LicenseSummary)
            End If
            ' Because reading creates entries, summary values can be added to in place across the
            ' primary load, the temp load and later usage calls without any caller checking for
            ' existence first.
            If m_LicenseSummaries.TryGetValue(ProductId, lsSummary) = False Then
                lsSummary = New MELRADEX_LicenseSummary
                m_LicenseSummaries.Add(ProductId, lsSummary)
            End If
            Return lsSummary
        End Get
    End Property

    ''' <summary>
    ''' Get collection of license summaries
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>Entry with product id 0 contains summary of collected licenses while the others are specific to a product</remarks>
    Public ReadOnly Property LicenseSummaries As Generic.Dictionary(Of ProductIds, MELRADEX_LicenseSummary)
        Get
            ' The live dictionary is returned, not a copy. It stays Nothing until a load or the
            ' indexer creates it, and TempLicenseXML and SaveLicenseChangesToFile iterate it
            ' without a null check.
            Return m_LicenseSummaries
        End Get
    End Property

    Public ReadOnly Property PrimaryProductId As ProductIds
        Get
            ' None is used as the "not yet resolved" marker. After the first successful read of a
            ' group row the value is cached and not read again until a primary reload resets it to
            ' None.
            If m_PrimaryProductId = ProductIds.None Then
                '  The primary product is zero only if the license is not in place
                '    so make sure LicenseSummary is populated
                If m_PrimaryLicenseDB Is Nothing OrElse m_PrimaryLicenseDB.LicenseGroups Is Nothing OrElse _
                        m_PrimaryLicenseDB.LicenseGroups.Rows.Count = 0 Then
                    '  ensure license summary is loaded
                    Dim ls As MELRADEX_LicenseSummary = LicenseSummary(ProductIds.None)
                Else
                    ' Only the first license group row decides the primary product. FormatLicenses
                    ' also uses that row to split the primary product's licenses from the other
                    ' products.
                    m_PrimaryProductId = CType(m_PrimaryLicenseDB.LicenseGroups(0).PrimaryProductIntId, ProductIds)
                End If
            End If
            Return m_PrimaryProductId
        End Get
    End Property

    Public ReadOnly Property ProductsAllowingActivation As List(Of ProductIds)
        Get
            ' Built fresh on each call from the primary database only. Temp-license rows and
            ' summary contents have no effect on this list.
            Dim Ret As New List(Of ProductIds)
            If m_PrimaryLicenseDB IsNot Nothing Then
                '  Cycle through all valid licenses to find all the products allowing activation
                For Each LicenseRow As DBLicense.LicensesRow In m_PrimaryLicenseDB.Licenses.Rows
                    With LicenseRow
                        ' Rows marked Deleted are skipped because reading column values from a
                        ' deleted DataRow throws.
                        If .RowState() <> DataRowState.Deleted Then
                            '  If the license has expired, ignore it
                            If .Expiration = DBDateZero OrElse .Expiration > DateAndTime.Today Then
                                '  Valid license entry, collect the product
                                If .IsValid AndAlso (.ServerCount + .WorkstationCount) > 0 Then
                                    Dim Pid As ProductIds = CType(.ProductIntId, ProductIds)
                                    ' The same product can have several license rows. The Contains
                                    ' check keeps each product id only once in the result.
                                    If AllProductsAllowingActivation.Contains(Pid) AndAlso
                                        Not Ret.Contains(Pid) Then Ret.Add(Pid)
                                End If
                            End If
                        End If
                    End With
                Next
            End If
            Return Ret
        End Get
    End Property

    ''' <summary>
    ''' The supplied base object is used for tracing, logging, message text and product lookups by
    ''' every method of this instance. It must be set before anything else runs, because the Finally
    ''' block calls MELRADEXExit on it.
    ''' </summary>
    Public Sub New(ByVal clsMELRADEX As MELRADEXStdBaseLib.MELRADEXBase)

        cMELRADEX = clsMELRADEX
        Dim ModProc As Integer
        Try
            ModProc = cMELRADEX.MELRADEXEnter(ModuleName & "." & MethodBase.GetCurrentMethod().Name, EnterExitTraceLevels.Detail)
            cMELRADEX.TraceDLLVersion()
            ' This is the same message-subsystem call that LoadLicenseString and
            ' ConnectToLicenseService make with the same arguments.
            MELRADEX_MsgToken(15335191286947571110UL, True)
        Catch ex As Exception
            MELRADEX_AssertErrAttach(ex, "", "")
            ' The exception is attached to the error record and then rethrown, so a failure here
            ' prevents the instance from being created. MELRADEXExit still runs because it sits in
            ' Finally.
            Throw
        Finally
            cMELRADEX.MELRADEXExit(ModProc)
        End Try

    End Sub

    ''' <summary>
    ''' This is Shared, so it works without a license instance. It only assigns the named
    ''' application settings value. Nothing here saves the settings, and nothing in this class reads
    ''' the value back.
    ''' </summary>
    Public Shared Sub SetConnectionString(ByVal clsMELRADEX As MELRADEXStdBaseLib.MELRADEXBase, ByVal ConnectionString As String)

        Dim ModProc As Integer
        Try
            ModProc = clsMELRADEX.MELRADEXEnter(ModuleName & "." & MethodBase.GetCurrentMethod().Name, EnterExitTraceLevels.Detail)
            My.Settings.Item("MELRADEXLicenseConnectionString") = ConnectionString
            clsMELRADEX.cMELRADEXLog.InsertMsg("DB Connection string set. ", True, True)

        Catch ex As Exception
            MELRADEX_AssertErrAttach(ex, "", "")
            Throw
        Finally
            clsMELRADEX.MELRADEXExit(ModProc)
        End Try

    End Sub

    ''' <summary>
    ''' Load the primary license object, initializing a new license if requested
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>LicenseStatus is an int that contains license type:
    ''' Does not return expired licensed and if expired then the License info is cleared </remarks>
    Public Function LoadLicenseString(ByVal LicenseString As String, Optional ByVal IsTempLicense As Boolean = False) As Boolean

        ' Public form that passes ReturnExpired as False. Expired licenses are logged and leave
        ' their seats and limits out of the summaries, while their activations are still recorded
        ' as unlicensed machines.
        Return LoadLicenseString(False, LicenseString, IsTempLicense)

    End Function

    ''' <summary>
    ''' Load the primary license object, initializing a new license if requested
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>LicenseStatus is an int that contains license type:
    ''' Returns expired license but with the license summary entries cleared </remarks>
    Public Function LoadLicenseString2(ByVal LicenseString As String, Optional ByVal IsTempLicense As Boolean = False) As Boolean

        ' Passes ReturnExpired as True, so expired primary license rows still add their seats,
        ' limits and expiration to the summaries. For temp licenses the private overload forces
        ' the flag back to False.
        Return LoadLicenseString(True, LicenseString, IsTempLicense)

    End Function

    ''' <summary>
    ''' Load the primary license object, initializing a new license if requested
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>LicenseStatus is an int that contains license type:
    ''' </remarks>
    Private Function LoadLicenseString(ByVal ReturnExpired As Boolean, ByVal LicenseString As String, ByVal IsTempLicense As Boolean) As Boolean

        ' The shared load path for both kinds of license. It parses the XML into a fresh DBLicense
        ' and, for a primary load, resets the summaries and discards any old temp database. It
        ' then checks the package version and the XML signature and aligns the date sentinel. Next
        ' it walks each license row, adding seats and limits to the per-product summary and
        ' turning each activation row into a MELRADEX_ActiveMachine. Finally it removes
        ' activations whose license row is gone. A temp load adds on top of the summaries from the
        ' preceding primary load.
        Dim Ret As Boolean
        Dim ModProc As Integer
        Try
            ModProc = cMELRADEX.MELRADEXEnter(ModuleName & ".LoadLicenseString", EnterExitTraceLevels.Detail)

            ' Expired temp license rows are either backed out or dropped further down, so they are
            ' never counted even when the caller asked for expired licenses.
            If IsTempLicense Then ReturnExpired = False
            cMELRADEX.cMELRADEXLog.InsertMsg($"IsTempLicense={IsTempLicense}, ReturnExpired={ReturnExpired}", True, True)

            '  Init the message subsystem to contain all internal messages so that the 
            '   messages within the license are contiguous:
            MELRADEX_MsgToken(15335191286947571110UL, True)

            '  Setup and initialize the primary license object if this is not a temp license
            If Not IsTempLicense Then
                ' A primary load starts from empty summaries. Reloading a primary license
                ' therefore discards all counts and machines gathered from the previous primary
                ' and temp loads.
                m_LicenseSummaries = New Generic.Dictionary(Of ProductIds, MELRADEX_LicenseSummary)
                m_PrimaryLicenseString = LicenseString
                ' Clearing the cached product lets PrimaryProductId re-read it from the new
                ' license group row.
                m_PrimaryProductId = ProductIds.None
            End If

            '  Load the license type structure from the string
            Dim sr As New System.IO.StringReader(LicenseString)
            Dim ldb As New DBLicense
            ldb.ReadXml(sr)
            '  Changes done within the dataset initialization do not count
            ldb.AcceptChanges()
            ' A temp load needs m_PrimaryLicenseDB to exist already, because the org check and the
            ' obsolete-row checks below read it.
            If IsTempLicense Then
                '  Remember the temp license db - there may be several versions...
                m_TempLicenseDB = ldb
                '  Verify that the temp license OrgId matches the license OrgId
                If (m_PrimaryLicenseDB.LicensePackages(0).OrgId <> m_TempLicenseDB.LicensePackages(0).OrgId) Then
                    ' When the org ids differ, the temp file is not used. The temp database is
                    ' rebuilt from the primary license through CreateTempLicenseDB, and the same
                    ' string is passed along. MergeInTempLicense then sees the org mismatch and
                    ' returns early, so the result is a clean copy of the primary. The early True
                    ' skips the signature and row processing below.
                    If cMELRADEX.cMELRADEXLog.LogIsActive Then _
                        cMELRADEX.cMELRADEXLog.InsertMsg($"Temp license OrgId={m_TempLicenseDB.LicensePackages(0).OrgId} does not match permanent OrgId={m_PrimaryLicenseDB.LicensePackages(0).OrgId}", True, True)
                    CreateTempLicenseDB(LicenseString)
                    Return True
                End If
            Else
                ' The new primary database replaces the old reference here, before the version and
                ' signature checks further down run.
                m_PrimaryLicenseDB = ldb
                '  Need to invalidate any temp db prior to processing the next license - or clearing all license info
                If m_TempLicenseDB IsNot Nothing Then
                    ' A temp database is built from the previous primary license, so it is
                    ' disposed when a different primary license is loaded. The caller must load or
                    ' create a new temp database afterwards.
                    m_TempLicenseDB.Dispose()
                    m_TempLicenseDB = Nothing
                End If

                '  Extract the org and group info and store it here:
                With ldb.LicensePackages(0)
                    ' OrgId is held as a string in the dataset. CInt makes the integer copy, and
                    ' it throws if the package carries a non-numeric org id.
                    m_LicensedOrgName = .OrgName
                    m_LicensedOrgId = CInt(.OrgId)
                End With

                '  Get the group name whether or not initializing since we need the groupname
                '  in the init system dialog
                m_LicensedGroupName = ldb.LicenseGroups(0).GroupName
            End If

            ' The reader is released explicitly. ReadXml has already copied all data into ldb.
            sr.Dispose()
            sr = Nothing

            '  Check the lic file version and verify signature
            If ldb.LicensePackages(0).PkgVersion <> 1 Then _
                Throw New ApplicationException("Invalid License File Version. ")
            ' Primary licenses must be signed with the key held in the application resources. Temp
            ' licenses are checked against the public key stored in their own package, which
            ' TempLicenseXML writes each time it re-signs the temp database. Either failure raises
            ' message 4124.
            Dim crypto As New MELRADEXCrypto.Signing
            If IsTempLicense Then
                If (crypto.VerifyXMLSignature(LicenseString, ldb.LicensePackages(0).PublicKey) = False) Then
                    crypto = Nothing
                    Throw New MELRADEXStdBaseLib.MELRADEXException(cMELRADEX, MELRADEX_Msg(4124), 0)
                End If
            Else
                If (crypto.VerifyXMLSignature(LicenseString, My.Resources.MELRADEXLicenseKeyPublic) = False) Then
                    crypto = Nothing
                    Throw New MELRADEXStdBaseLib.MELRADEXException(cMELRADEX, MELRADEX_Msg(4124), 0)
                End If
            End If
            crypto = Nothing

            '  If our structural date is invalid, set it to the current structural date
            If ldb.LicensePackages(0).IsDBDateZeroNull = True Then ldb.LicensePackages(0).DBDateZero = DBDateZero
            '  If our structural date is different by > 1 minute, adjust dates
            Dim tsDifference As TimeSpan = ldb.LicensePackages(0).DBDateZero - DBDateZero
            ' DBDateZero in the package records the "no date" sentinel that was in use when the
            ' file was written. If it differs from this process's DBDateZero by more than one
            ' minute, the difference is handed to AdjustTimeValues for the whole dataset. Sentinel
            ' comparisons below rely on that alignment. For example, a stored sentinel 90 seconds
            ' later gives 1.5 minutes and triggers the adjustment, while a 30-second drift is
            ' ignored.
            If Math.Abs(tsDifference.TotalMinutes) > 1 Then
                AdjustTimeValues(tsDifference, ldb)
            End If

            ' The full row dump is only built when logging is active and debug mode is on, because
            ' formatting every row of every table is expensive.
            If cMELRADEX.cMELRADEXLog.LogIsActive AndAlso cMELRADEX.DebugMode Then cMELRADEX.cMELRADEXLog.InsertMsg("LicenseDB:" & vbCrLf &
                                                                                            DisplayDatasetRows(ldb, True), True, True)

            '  Cycle through all valid licenses to find all the products and accumulate servers & workstations per product
            For Each LicenseRow As DBLicense.LicensesRow In CType(ldb.Licenses.Select, DBLicense.LicensesRow())

                '  Is this valid to process - perhaps the license has been marked invalid - 
                '    such as when a older license has been superseded by a new one.
                If LicenseRow.IsValid = False Then
                    ' Removing rows inside the loop is possible because the loop walks the array
                    ' returned by Select, not the live Rows collection. For a temp license,
                    ' invalid rows are removed from the in-memory dataset. Invalid primary rows
                    ' stay in place but are skipped.
                    If IsTempLicense = True Then _
                        ldb.Licenses.Rows.Remove(LicenseRow)
                    '  Skip this entry
                    Continue For
                End If

                '  Ignore obsolete temporary licenses
                If IsTempLicense = True AndAlso m_PrimaryLicenseDB.Licenses.FindByLicenseId(LicenseRow.LicenseId) Is Nothing Then

                    ' A temp license row whose LicenseId no longer exists in the primary license
                    ' comes from a superseded license. Its activations are marked deleted and the
                    ' license row is deleted as well. AcceptChanges then commits both, so the rows
                    ' disappear before the loop over activations below.
                    If cMELRADEX.cMELRADEXLog.LogIsActive Then _
                        cMELRADEX.cMELRADEXLog.InsertMsg($"Removing temporary LicenseId={LicenseRow.LicenseId}", True, True)

                    '  Delete the activations associated with this license
                    Dim ActivationsToDelete = From a In ldb.Activations
                                              Where a.LicenseId = LicenseRow.LicenseId
                                              Select a
                    For Each ActRow As DBLicense.ActivationsRow In ActivationsToDelete
                        ActRow.Delete()
                    Next
                    LicenseRow.Delete()
                    ldb.AcceptChanges()
                    Continue For
                End If

                '  Store null values of counter and flags if it happens
                With LicenseRow
                    ' Older files may leave these columns null. They get defaults here so the
                    ' later arithmetic and flag tests never read DBNull.
                    If LicenseRow.IsServersUpgradedNull = True Then LicenseRow.ServersUpgraded = 0
                    If LicenseRow.IsWorkstationsUpgradedNull = True Then LicenseRow.WorkstationsUpgraded = 0
                    ' A missing license type is inferred. Trial wins, then any row with a real
                    ' expiration becomes Temporary, and everything else is Permanent. For example,
                    ' a row with no type, IsTrial False and an expiration set becomes Temporary.
                    If LicenseRow.IsLicenseTypeNull = True Then
                        LicenseRow.LicenseType = LicenseType.Permanent
                        If LicenseRow.IsTrial = True Then
                            LicenseRow.LicenseType = LicenseType.Trial
                        ElseIf LicenseRow.Expiration <> DBDateZero Then
                            LicenseRow.LicenseType = LicenseType.Temporary
                        End If
                    End If
                End With

                '  Get the licensing summary entry for this product
                Dim cProductId As ProductIds = CType(LicenseRow.ProductIntId, ProductIds)
                ' The indexer creates the summary entry if needed, so every processed product ends
                ' up in LicenseSummaries even when all of its licenses turn out to be expired.
                Dim lsSummary As MELRADEX_LicenseSummary = LicenseSummary(cProductId)

                '  If the license has expired, ignore it
                Dim IsExpired As Boolean = False
                ' A row counts as expired once its expiration is set and falls on or before today.
                ' A row expiring today is already expired here.
                If LicenseRow.Expiration > DBDateZero AndAlso LicenseRow.Expiration <= Today Then
                    IsExpired = True
                    If IsTempLicense = True Then
                        ' A temp copy of a license can expire earlier than the primary row,
                        ' because CreateTempLicenseDB and MergeInTempLicense cap it at today plus
                        ' TempLicenseDays. When that capped copy has lapsed, the seats the primary
                        ' load added for the same LicenseId are subtracted here. Because IsExpired
                        ' requires a set expiration, the TempServers branch below always applies
                        ' on this path.
                        If LicenseRow.TempLicenseDays <> 0 Then
                            '   1) See if this license is present in the saved license database.
                            '       If so, then back out its counters from the license summary.
                            If m_PrimaryLicenseDB.Licenses.FindByLicenseId(LicenseRow.LicenseId) IsNot Nothing Then
                                lsSummary.Servers -= LicenseRow.ServerCount
                                lsSummary.Workstations -= LicenseRow.WorkstationCount
                                If LicenseRow.IsTrial Then
                                    lsSummary.TrialServers -= LicenseRow.ServerCount
                                    lsSummary.TrialWrksta -= LicenseRow.WorkstationCount
                                End If
                                If LicenseRow.Expiration <> DBDateZero Then
                                    lsSummary.TempServers -= LicenseRow.ServerCount
                                    lsSummary.TempWorkstations -= LicenseRow.WorkstationCount
                                End If
                                ' A backed-out row adds no activations of its own. Machines from
                                ' the primary load for this license stay in the summary.
                                Continue For
                            Else
                                '  2) If not, then drop the expired temp entry
                                ldb.Licenses.Rows.Remove(LicenseRow)
                                Continue For
                            End If
                        Else
                            '  3) Ignore the expired temp license
                            ldb.Licenses.Rows.Remove(LicenseRow)
                            Continue For
                        End If
                    End If
                    ' For a primary license, processing continues past this point even when the
                    ' row is expired. Its activations are still recorded below, with IsLicensed
                    ' False because IsExpired is True.
                    If ReturnExpired = False Then
                        '  For a permanent license file the expired license is not counted
                        cMELRADEX.cMELRADEXLog.InsertMsg($"A License for '{cMELRADEX.MELRADEX_ProductNameFromId(cProductId)}', ID={LicenseRow.LicenseId.ToString()}, expired on {LicenseRow.Expiration} and has been ignored. ", True, True)
                    End If
                End If

                If IsExpired = False OrElse ReturnExpired = True Then
                    ' The summary keeps the earliest real expiration among the counted rows. A
                    ' summary still at the sentinel takes the next row's value, and a later
                    ' permanent row does not replace a dated one. For example, rows expiring in 40
                    ' days and in 10 days leave 10 days, and a dated row followed by a permanent
                    ' row keeps the date.
                    If (lsSummary.Expiration <= DBDateZero) OrElse
                         ((LicenseRow.Expiration < lsSummary.Expiration) AndAlso (LicenseRow.Expiration <> DBDateZero)) Then _
                        lsSummary.Expiration = DateTime.SpecifyKind(LicenseRow.Expiration, DateTimeKind.Unspecified)

                    ' Temp rows carry usage, while primary rows carry entitlement. Temp limit
                    ' totals go into the Limit*TotalCurrent fields, which IncrementLicenseUsage
                    ' also adds to and SaveLicenseChanges writes back into the first temp license
                    ' row.
                    If IsTempLicense Then
                        '  Temp license so we won't count the servers and workstations 
                        '   since they are already included as servers or workstations.
                        '  But counting usage.  Even client users are allowed units...
                        lsSummary.Limit1TotalCurrent += LicenseRow.Limit1Total
                        lsSummary.Limit2TotalCurrent += LicenseRow.Limit2Total
                        lsSummary.Limit3TotalCurrent += LicenseRow.Limit3Total
                    Else
                        '  Keep the longest temporary activation period of the primary license
                        If LicenseRow.TempActivationDays > lsSummary.TempActivationDays Then
                            ' The longest temporary activation period among the counted primary
                            ' rows is kept. UseLicense uses it to date a new machine that needs
                            ' activation.
                            lsSummary.TempActivationDays = LicenseRow.TempActivationDays
                        End If
                        '  Add the primary license counter values to the summary
                        lsSummary.Servers += LicenseRow.ServerCount
                        lsSummary.Workstations += LicenseRow.WorkstationCount
                        ' The Trial option bit is written back into the license row itself, so
                        ' later OR-ing into the summary options and any re-serialisation of this
                        ' dataset carry it.
                        If LicenseRow.IsTrial Then LicenseRow.LicOptions = LicenseRow.LicOptions Or
                                LicenseOptions.Trial
                        Dim LicOptions As LicenseOptions = CType(LicenseRow.LicOptions, LicenseOptions)
                        If LicenseRow.IsTrial = True OrElse (LicOptions And LicenseOptions.Trial) <> 0 Then
                            lsSummary.TrialServers += LicenseRow.ServerCount
                            lsSummary.TrialWrksta += LicenseRow.WorkstationCount
                        End If
                        ' A row with a real expiration contributes its seats to the temporary seat
                        ' counters, on top of the plain Servers and Workstations totals.
                        If LicenseRow.Expiration <> DBDateZero Then
                            lsSummary.TempServers += LicenseRow.ServerCount
                            lsSummary.TempWorkstations += LicenseRow.WorkstationCount
                        End If
                        '   Machine limits
                        lsSummary.Limit1Total += LicenseRow.Limit1Total
                        lsSummary.Limit2Total += LicenseRow.Limit2Total
                        lsSummary.Limit3Total += LicenseRow.Limit3Total

                        '   Individual machine limits
                        If LicenseRow.Limit1Each > lsSummary.Limit1Each Then lsSummary.Limit1Each = LicenseRow.Limit1Each
                        ' The per-machine Each limits keep the largest value across the product's
                        ' primary licenses, not a sum. Temp machines take these values as their
                        ' limits.
                        If LicenseRow.Limit2Each > lsSummary.Limit2Each Then lsSummary.Limit2Each = LicenseRow.Limit2Each
                        If LicenseRow.Limit3Each > lsSummary.Limit3Each Then lsSummary.Limit3Each = LicenseRow.Limit3Each

                        ' The product's options are the union of all counted rows' options. One
                        ' row with OptionalActivations or Trial is enough to set that bit for the
                        ' whole summary.
                        lsSummary.LicOptions = lsSummary.LicOptions Or CType(LicenseRow.LicOptions, LicenseOptions)
                        ' ActivationRequired only ever turns on here. Once one counted row
                        ' requires activation, the summary does too for the rest of the load.
                        If LicenseRow.ActivationRequired Then _
                                lsSummary.ActivationRequired = True
                    End If
                End If

                '  Enter the machines licensed by this license into the license summary.  
                '    Keep track of active activations and also add to the count of active servers and workstations
                '    for this group
                For Each ActRow As DBLicense.ActivationsRow In CType(ldb.Activations.Select("LicenseId='" & LicenseRow.LicenseId.ToString & "'"), DBLicense.ActivationsRow())
                    '  Ignore the rejected client activations of a temp license
                    If IsTempLicense = True AndAlso ActRow.IsValid = False Then Continue For

                    ' The dictionary is created lazily with 16 slots and case-insensitive keys.
                    ' Keys are also upper-cased ComputerName values, so lookups through
                    ' FindActiveMachine match either way.
                    If lsSummary.ActiveMachines Is Nothing Then lsSummary.ActiveMachines =
                            New Generic.Dictionary(Of String, MELRADEX_ActiveMachine)(16, StringComparer.OrdinalIgnoreCase)
                    Dim ActMachine As New MELRADEX_ActiveMachine
                    With ActMachine
                        .ActivationId = ActRow.ActivationId
                        ' Marking the kind as Unspecified keeps later serialisation or conversion
                        ' from treating the stored value as local time.
                        .Expiration = DateTime.SpecifyKind(ActRow.Expiration, DateTimeKind.Unspecified)
                        ' When the license does not require activation, the activation's own
                        ' expiration is ignored and the machine is treated as never expiring.
                        If LicenseRow.ActivationRequired = False Then
                            .Expiration = DateTime.SpecifyKind(DBDateZero, DateTimeKind.Unspecified)
                        End If

                        '  Activations can get converted by the server to client entries
                        If .Expiration = DBDateZero OrElse Today < .Expiration Then
                            .ServerCount = ActRow.ServerCount
                            .WorkstationCount = ActRow.WorkstationCount
                        End If

                        '  We must have at least one server or workstation
                        If .ServerCount + .WorkstationCount = 0 Then
                            ' A machine must hold at least one seat so it is counted somewhere.
                            ' Three product ids default to a workstation seat and all others to a
                            ' server seat. For example, an expired activation of an SPSQL license
                            ' ends up with WorkstationCount 1.
                            Select Case cProductId
                                Case ProductIds.PasswordPursuit, ProductIds.SPBigFileEdit, ProductIds.SPSQL
                                    .WorkstationCount = 1
                                Case Else
                                    .ServerCount = 1
                            End Select
                        End If

                        ' The stored flags are rebuilt from the license row. FromTrial mirrors
                        ' IsTrial, and FromServerLicense is set whenever the license grants any
                        ' server seats.
                        .Flags = CType(ActRow.Flags, Activations_Flags)
                        If LicenseRow.IsTrial Then
                            .Flags = .Flags Or Activations_Flags.FromTrial
                        Else
                            .Flags = .Flags And (Not Activations_Flags.FromTrial)
                        End If
                        If LicenseRow.ServerCount > 0 Then
                            .Flags = .Flags Or Activations_Flags.FromServerLicense
                        Else
                            .Flags = .Flags And (Not Activations_Flags.FromServerLicense)
                        End If
                        '  Machines of a license requiring activation get an indicator that this system must be activated
                        If LicenseRow.ActivationRequired AndAlso Not LicenseRow.IsTrial AndAlso
                                (LicenseRow.LicOptions And LicenseOptions.OptionalActivations) = 0 Then
                            ' MachineActivationRequired marks machines of a non-trial license that
                            ' requires activation and does not allow optional activations.
                            ' SaveLicenseChanges counts such temp machines in NumNeedActivation.
                            .Flags = .Flags Or Activations_Flags.MachineActivationRequired
                        Else
                            .Flags = .Flags And (Not Activations_Flags.MachineActivationRequired)
                        End If
                        ' Request bits read from the file are cleared, so a freshly loaded machine
                        ' never counts as a pending request in SaveLicenseChanges until code sets
                        ' the bits again.
                        .Flags = .Flags And (Not (Activations_Flags.ActivationRequest Or
                                                  Activations_Flags.DeActivationRequest))
                    End With

                    ' Each of the five identity slots is offered to SystemIdValueFromRow. Only
                    ' ComputerName, SID and OSVersionString slots are used, and a later slot of
                    ' the same type overwrites an earlier one.
                    SystemIdValueFromRow(ActMachine, CType(ActRow.SystemId1, SystemIdTypes), ActRow.SystemIdValue1)
                    SystemIdValueFromRow(ActMachine, CType(ActRow.SystemId2, SystemIdTypes), ActRow.SystemIdValue2)
                    SystemIdValueFromRow(ActMachine, CType(ActRow.SystemId3, SystemIdTypes), ActRow.SystemIdValue3)
                    SystemIdValueFromRow(ActMachine, CType(ActRow.SystemId4, SystemIdTypes), ActRow.SystemIdValue4)
                    SystemIdValueFromRow(ActMachine, CType(ActRow.SystemId5, SystemIdTypes), ActRow.SystemIdValue5)
                    ' A temp machine's limits come from the summary's per-machine maximum, and its
                    ' current usage comes from the row. A primary machine takes its limits
                    ' directly from the activation row.
                    If IsTempLicense Then
                        ActMachine.FromPrimaryLicense = False
                        ActMachine.FromTempLicense = True
                        ActMachine.Limit1 = lsSummary.Limit1Each
                        ActMachine.Limit2 = lsSummary.Limit2Each
                        ActMachine.Limit3 = lsSummary.Limit3Each
                        ActMachine.Limit1Current = ActRow.Limit1
                        ActMachine.Limit2Current = ActRow.Limit2
                        ActMachine.Limit3Current = ActRow.Limit3
                    Else
                        ActMachine.FromPrimaryLicense = True
                        ActMachine.FromTempLicense = False
                        ActMachine.Limit1 = ActRow.Limit1
                        ActMachine.Limit2 = ActRow.Limit2
                        ActMachine.Limit3 = ActRow.Limit3
                    End If

                    ' A machine is licensed only when its license has not expired, its activation
                    ' has not expired, and its row is valid. Temp machines skip the validity test
                    ' because invalid temp activations were already filtered out above. For
                    ' example, a valid primary activation of a permanent license that expired
                    ' yesterday gives IsLicensed False.
                    With ActMachine
                        '  Clients are licensed when their license and activation have not expired
                        .IsLicensed =
                                (IsExpired = False) AndAlso ((.Expiration = DBDateZero) OrElse
                                                           (Today < .Expiration)) AndAlso
                                (ActRow.IsValid OrElse .FromTempLicense)
                    End With

                    '  If the license the client activation came from is permanent, then the
                    '    activation is also permanent.
                    If ActMachine.IsLicensed AndAlso LicenseRow.Expiration = DBDateZero Then
                        ' Activations that belong to a permanent license are stored as never
                        ' expiring once they are licensed. This overrides any date on the
                        ' activation row.
                        ActMachine.Expiration = DBDateZero
                    End If

                    ' Machines are matched by computer name, and FindActiveMachine also refreshes
                    ' NICMAC and SID on a match. When the same machine appears in both the primary
                    ' and temp licenses, the entry created first keeps its seats and flags. Only
                    ' its LicenseId is rebound and, when the new activation is licensed, its usage
                    ' is added. Without this lookup the Add below would throw on the duplicate
                    ' key.
                    Dim FoundActRow As MELRADEX_ActiveMachine = lsSummary.FindActiveMachine(
                                                                 ActMachine.NICMAC,
                                                                 ActMachine.SID,
                                                                 ActMachine.ComputerName)
                    If FoundActRow IsNot Nothing Then
                        FoundActRow.LicenseId = LicenseRow.LicenseId
                        If ActMachine.IsLicensed Then
                            FoundActRow.Limit1Current += ActMachine.Limit1Current
                            FoundActRow.Limit2Current += ActMachine.Limit2Current
                            FoundActRow.Limit3Current += ActMachine.Limit3Current
                        End If
                    Else
                        ActMachine.LicenseId = LicenseRow.LicenseId
                        ' The key is the upper-cased computer name. If ComputerName is changed
                        ' after insertion, the dictionary key goes stale.
                        lsSummary.ActiveMachines.Add(ActMachine.Key, ActMachine)
                    End If
                Next '  Cycle through all activations matching this licenseid
            Next '  Cycle through licenses

            '  The license db will contain valid activation rows for both Temp and Permanent activations
            For Each ActRow As DBLicense.ActivationsRow In CType(ldb.Activations.Select(), DBLicense.ActivationsRow())
                ' Activation rows whose license row was removed above are taken out of the
                ' dataset. A re-signed temp license then holds only activations with a matching
                ' license.
                If ldb.Licenses.FindByLicenseId(ActRow.LicenseId) Is Nothing Then ldb.Activations.Rows.Remove(ActRow)
            Next

            Ret = True

        Catch ex As Exception
            MELRADEX_AssertErrAttach(ex, "", "")
            Throw
        Finally
            ' The debug dump reads PrimaryProductId, which may resolve and cache the primary
            ' product as a side effect even when the load failed.
            If cMELRADEX.cMELRADEXLog.LogIsActive AndAlso cMELRADEX.DebugMode Then
                cMELRADEX.cMELRADEXLog.InsertMsg("PrimaryProduct=" & PrimaryProductId.ToString, True, True)
                For Each ldRec As KeyValuePair(Of ProductIds, MELRADEX_LicenseSummary) In m_LicenseSummaries
                    cMELRADEX.cMELRADEXLog.InsertMsg(ldRec.Key.ToString & " " & ldRec.Value.ToString, True, True)
                Next
            End If
            cMELRADEX.MELRADEXExit(ModProc)
        End Try

        Return Ret

    End Function

    ''' <summary>
    ''' Process and set values from the System Id type
    ''' </summary>
    ''' <param name="ActRec"></param>
    ''' <param name="SystemId"></param>
    ''' <param name="SystemIdValue"></param>
    ''' <remarks></remarks>
    Public Sub SystemIdValueFromRow(ByVal ActRec As MELRADEX_ActiveMachine,
                                    ByVal SystemId As SystemIdTypes, ByVal SystemIdValue As String)

        ' Only three identity types are kept. SID is upper-cased so comparisons ignore case, and
        ' the OSVersionString value is stored in the NICMAC field. Every other SystemIdTypes value
        ' is ignored. SaveLicenseChanges writes its rows with exactly this layout so they read
        ' back the same way.
        Select Case SystemId
            Case SystemIdTypes.ComputerName
                ActRec.ComputerName = SystemIdValue
            Case SystemIdTypes.SID
                ActRec.SID = SystemIdValue.ToUpperInvariant
            Case SystemIdTypes.OSVersionString
                ActRec.NICMAC = SystemIdValue
        End Select

    End Sub

    ''' <summary>
    ''' Create a temporary license DB from the primary license plus any pending activations
    ''' (information in the active machines list is not stored in the permanent license file but is extracted from the activation info)
    ''' </summary>
    ''' <param name="TempLicenseString"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateTempLicenseDB(ByVal TempLicenseString As String) As Boolean

        ' Rebuilds the editable temp database from the primary license. It copies the primary,
        ' clears the request, product and activation tables, drops invalid or expired licenses and
        ' zeroes their usage totals. It then merges an optional signed temp license string. After
        ' that it caps each license's expiration by TempLicenseDays and adds usage, expirations
        ' and temp machines to the summaries. Summaries are added to rather than reset, so this
        ' must follow a primary load. LoadLicenseString calls it on an org mismatch, LoadLicenses
        ' calls it when no temp file exists, and ActivateLicenses calls it after a new primary
        ' arrives.
        Dim Ret As Boolean
        Dim ModProc As Integer
        Try
            ModProc = cMELRADEX.MELRADEXEnter(ModuleName & ".CreateTempLicenseDB", EnterExitTraceLevels.Detail)

            ' Re-create the temp license from the permanent license and then clear-out the things that need to be updated
            m_TempLicenseDB = CType(m_PrimaryLicenseDB.Copy, DBLicense)
            m_TempLicenseDB.LicenseRequest.Clear()
            m_TempLicenseDB.Products.Clear()
            m_TempLicenseDB.Products_SummaryForOrgId.Clear()
            m_TempLicenseDB.Activations.Clear()
            '  Remove invalid or expired entries from the temp db
            For Each LicenseRow As DBLicense.LicensesRow In CType(m_TempLicenseDB.Licenses.Select, DBLicense.LicensesRow())
                With LicenseRow
                    If .IsValid = False Then
                        m_TempLicenseDB.Licenses.Rows.Remove(LicenseRow)
                    Else
                        If (.Expiration > DBDateZero) AndAlso (.Expiration <= Today) Then
                            m_TempLicenseDB.Licenses.Rows.Remove(LicenseRow)
                        Else
                            ' Primary rows hold entitlement totals, but temp rows hold usage.
                            ' Zeroing them here gives MergeInTempLicense and SaveLicenseChanges a
                            ' clean base to add the recorded usage onto.
                            .Limit1Total = 0
                            .Limit2Total = 0
                            .Limit3Total = 0
                        End If
                    End If
                End With
            Next

            ' Committing here makes the zeroed totals count as unchanged, so HasChanges in
            ' SaveLicenseChanges only reflects later edits.
            m_TempLicenseDB.AcceptChanges()

            '  Add any temporary license in general 
            '    Temporary licenses can add new products to the temp license
            '    as well as other factors that will permit activations for generic local machine 
            '      allocations
            If Len(TempLicenseString) > 0 Then
                ' The string is parsed and signature-checked inside MergeInTempLicense. A string
                ' from another org is logged and ignored there, leaving the cleaned primary copy.
                MergeInTempLicense(TempLicenseString)

                m_TempLicenseDB.AcceptChanges()

                '  Check if any activation lost the license row it is assigned to
                For Each ActRow As DBLicense.ActivationsRow In CType(m_TempLicenseDB.Activations.Select, DBLicense.ActivationsRow())
                    ' A merged activation can point at a license row that was removed above as
                    ' invalid or expired. Such activations are dropped so each remaining
                    ' activation has a license.
                    If m_TempLicenseDB.Licenses.FindByLicenseId(ActRow.LicenseId) Is Nothing Then _
                        m_TempLicenseDB.Activations.Rows.Remove(ActRow)
                Next
                m_TempLicenseDB.AcceptChanges()

            End If

            ' The creation stamp is written in UTC on every rebuild and is saved with the next
            ' TempLicenseXML.
            m_TempLicenseDB.LicensePackages(0).CreateDate = DateTime.UtcNow

            '  Cycle through all license info entries adding the usage totals &
            '  update flags so we can determine how many activations are left and perform fast checks on options.
            For Each LicenseRow As DBLicense.LicensesRow In m_TempLicenseDB.Licenses.Rows
                With LicenseRow
                    If .RowState <> DataRowState.Deleted AndAlso .IsValid Then
                        '  A temporary license period limits the expiration
                        If .TempLicenseDays <> 0 Then
                            ' The temp period counts from today each time the database is rebuilt,
                            ' and the earlier date is kept. For example, with TempLicenseDays 7, a
                            ' permanent license gets an expiration 7 days out, while one already
                            ' due in 3 days keeps its date. The change is made in the temp row, so
                            ' it is saved with the temp license.
                            Dim TempLicenseExpiration As DateTime = Today.AddDays(.TempLicenseDays)
                            '  Choose the one with the earliest expiration date
                            If (TempLicenseExpiration < .Expiration) OrElse (.Expiration = DBDateZero) Then _
                                    .Expiration = TempLicenseExpiration
                        End If
                        '  If the license has expired, ignore it
                        Dim IsExpired As Boolean = .Expiration > DBDateZero AndAlso .Expiration <= Today
                        If Not IsExpired Then
                            Dim lsSummary As MELRADEX_LicenseSummary = LicenseSummary(CType(.ProductIntId, ProductIds))
                            '  Valid license entry, add up the totals
                            '   Machine limits
                            lsSummary.Limit1TotalCurrent += .Limit1Total
                            lsSummary.Limit2TotalCurrent += .Limit2Total
                            lsSummary.Limit3TotalCurrent += .Limit3Total

                            If lsSummary.Expiration = DBDateZero OrElse .Expiration < lsSummary.Expiration Then
                                lsSummary.Expiration = DateTime.SpecifyKind(.Expiration, DateTimeKind.Unspecified)
                            End If

                            '  Enter the machines licensed by this license into the license summary.  
                            For Each ActRow As DBLicense.ActivationsRow In CType(m_TempLicenseDB.Activations.Select("LicenseId='" & .LicenseId.ToString & "'"), DBLicense.ActivationsRow())
                                ' Every activation in the temp database becomes a temp machine.
                                ' Unlike the load path, seats are copied as stored and there is no
                                ' expiry-based fallback to one seat.
                                If lsSummary.ActiveMachines Is Nothing Then lsSummary.ActiveMachines =
                                        New Dictionary(Of String, MELRADEX_ActiveMachine)(16, StringComparer.OrdinalIgnoreCase)
                                Dim ActMachine As New MELRADEX_ActiveMachine
                                With ActMachine
                                    .ActivationId = ActRow.ActivationId
                                    .Flags = CType(ActRow.Flags, Activations_Flags)
                                    If LicenseRow.IsTrial Then
                                        .Flags = .Flags Or Activations_Flags.FromTrial
                                    Else
                                        .Flags = .Flags And (Not Activations_Flags.FromTrial)
                                    End If
                                    If LicenseRow.ServerCount > 0 Then
                                        .Flags = .Flags Or Activations_Flags.FromServerLicense
                                    Else
                                        .Flags = .Flags And (Not Activations_Flags.FromServerLicense)
                                    End If

                                    '  Active machines made through a temp license get an indicator that this system is activated
                                    '  which will cause the global license ActivationRequired to be true which is used to limit clients
                                    If LicenseRow.ActivationRequired AndAlso Not LicenseRow.IsTrial AndAlso
                                            (LicenseRow.LicOptions And LicenseOptions.OptionalActivations) = 0 Then
                                        .Flags = .Flags Or Activations_Flags.MachineActivationRequired
                                    Else
                                        .Flags = .Flags And (Not Activations_Flags.MachineActivationRequired)
                                    End If
                                    .Flags = .Flags And (Not (Activations_Flags.ActivationRequest Or
                                                              Activations_Flags.DeActivationRequest))

                                    '  Since this is an internal activation table, force the time values
                                    '   from the db to be seen as unspecified (to represent UTC)
                                    .Expiration = DateTime.SpecifyKind(ActRow.Expiration, DateTimeKind.Unspecified)

                                    .ServerCount = ActRow.ServerCount
                                    .WorkstationCount = ActRow.WorkstationCount
                                End With
                                SystemIdValueFromRow(ActMachine, CType(ActRow.SystemId1, SystemIdTypes), ActRow.SystemIdValue1)
                                SystemIdValueFromRow(ActMachine, CType(ActRow.SystemId2, SystemIdTypes), ActRow.SystemIdValue2)
                                SystemIdValueFromRow(ActMachine, CType(ActRow.SystemId3, SystemIdTypes), ActRow.SystemIdValue3)
                                SystemIdValueFromRow(ActMachine, CType(ActRow.SystemId4, SystemIdTypes), ActRow.SystemIdValue4)
                                SystemIdValueFromRow(ActMachine, CType(ActRow.SystemId5, SystemIdTypes), ActRow.SystemIdValue5)

                                ActMachine.FromPrimaryLicense = False
                                ActMachine.FromTempLicense = True
                                ActMachine.Limit1 = lsSummary.Limit1Each
                                ActMachine.Limit2 = lsSummary.Limit2Each
                                ActMachine.Limit3 = lsSummary.Limit3Each
                                ActMachine.Limit1Current = ActRow.Limit1
                                ActMachine.Limit2Current = ActRow.Limit2
                                ActMachine.Limit3Current = ActRow.Limit3

                                ' License validity and expiration were already checked for this
                                ' row, so only the activation's own expiration decides whether the
                                ' machine is licensed.
                                ActMachine.IsLicensed =
                                        (ActMachine.Expiration = DBDateZero) OrElse
                                        (Today < ActMachine.Expiration)

                                '  If the license the client activation came from is permanent, then the
                                '    activation is also permanent.
                                If ActMachine.IsLicensed Then
                                    If LicenseRow.Expiration = DBDateZero Then
                                        ActMachine.Expiration = DBDateZero
                                    End If
                                End If

                                ' When the machine is already known, for example from the primary
                                ' load, its usage is increased regardless of licensing state. An
                                ' unlicensed entry, such as an expired primary activation, is
                                ' switched to a licensed temp machine. The newly built object is
                                ' discarded in that case.
                                Dim FoundActRow As MELRADEX_ActiveMachine = lsSummary.FindActiveMachine(
                                                                            ActMachine.NICMAC,
                                                                            ActMachine.SID,
                                                                            ActMachine.ComputerName)
                                If FoundActRow IsNot Nothing Then
                                    FoundActRow.LicenseId = LicenseRow.LicenseId
                                    FoundActRow.Limit1Current += ActMachine.Limit1Current
                                    FoundActRow.Limit2Current += ActMachine.Limit2Current
                                    FoundActRow.Limit3Current += ActMachine.Limit3Current
                                    If FoundActRow.IsLicensed = False Then
                                        FoundActRow.IsLicensed = True
                                        FoundActRow.FromTempLicense = True
                                        FoundActRow.FromPrimaryLicense = False
                                        If ActMachine.IsLicensed AndAlso (LicenseRow.Expiration = DBDateZero) Then ActMachine.Expiration = DBDateZero
                                    End If
                                Else
                                    ' A machine seen for the first time is added under its
                                    ' upper-cased computer name, bound to the current license.
                                    ActMachine.LicenseId = LicenseRow.LicenseId
                                    lsSummary.ActiveMachines.Add(ActMachine.Key, ActMachine)
                                End If
                            Next '  Cycle through all activations matching this licenseid

                        End If
                    End If
                End With
            Next '  Cycle through licenses
            Ret = True
        Catch ex As Exception
            MELRADEX_AssertErrAttach(ex, "", "")
            Throw
        Finally
            cMELRADEX.MELRADEXExit(ModProc)
        End Try

        Return Ret

    End Function

    ''' <summary>
    ''' Merge entries of product entitlements in so that entitlements are added for products that don't have the permanent license
    '''   for client activations and so that any additional licenses for a product in the temp license are counted
    ''' </summary>
    ''' <param name="TempLicenseString"></param>
    ''' <remarks></remarks>
    Private Sub MergeInTempLicense(ByVal TempLicenseString As String)

        ' Folds a signed temp license string into m_TempLicenseDB. The string is parsed, its
        ' signature is checked against the key in its own package, and its org and date sentinel
        ' are checked. Each license row with the right org is then matched to a temp database
        ' license, and its usage counters and valid activations are carried over. Activations that
        ' also exist in the primary license only bring their counters. Activations known only to
        ' the temp license are assigned to a license with free seats by
        ' FindLicenseForTempActivation.
        Dim ModProc As Integer
        Try
            ModProc = cMELRADEX.MELRADEXEnter(ModuleName & ".MergeInTempLicense", EnterExitTraceLevels.Detail)

            '  Load the temp license DB table from the string
            Dim sr As New System.IO.StringReader(TempLicenseString)
            Dim LoadedTempLicenseDB As New DBLicense
            LoadedTempLicenseDB.ReadXml(sr)
            LoadedTempLicenseDB.AcceptChanges()

            sr.Dispose()
            sr = Nothing

            '  Verify signature
            Dim crypto As New MELRADEXCrypto.Signing
            ' A temp license is signed with the key pair TempLicenseXML generated when it was
            ' written, so its signature is checked against the public key it carries.
            If crypto.VerifyXMLSignature(TempLicenseString, LoadedTempLicenseDB.LicensePackages(0).PublicKey) = False Then
                Throw New MELRADEXStdBaseLib.MELRADEXException(cMELRADEX, MELRADEX_Msg(4124), 0)
            End If

            '  Verify that the temp license OrgId matches the license OrgId
            If (LoadedTempLicenseDB.LicensePackages(0).OrgId <> m_LicensedOrgId.ToString()) Then
                ' A temp license of another org is skipped entirely. The temp database keeps only
                ' the cleaned primary copy made by CreateTempLicenseDB.
                If cMELRADEX.cMELRADEXLog.LogIsActive Then _
                    cMELRADEX.cMELRADEXLog.InsertMsg($"Ignoring temporary license file for OrgId={LoadedTempLicenseDB.LicensePackages(0).OrgId}. Perm OrgId={m_LicensedOrgId}", True, True)
                Return
            End If

            '  If our structural date is invalid, set it to the current structural date
            If LoadedTempLicenseDB.LicensePackages(0).IsDBDateZeroNull = True Then _
                LoadedTempLicenseDB.LicensePackages(0).DBDateZero = DBDateZero
            '  If our structural date is different by > 1 minute, adjust dates
            Dim tsDifference As TimeSpan = LoadedTempLicenseDB.LicensePackages(0).DBDateZero - DBDateZero
            ' The date sentinel is aligned the same way as in LoadLicenseString, so expiration
            ' comparisons against DBDateZero below are consistent.
            If Math.Abs(tsDifference.TotalMinutes) > 1 Then
                AdjustTimeValues(tsDifference, LoadedTempLicenseDB)
            End If

            '  Find all products that have an active trial license in the permanent license.
            Dim ActiveTrialProductIds As List(Of Guid) = (From l In m_PrimaryLicenseDB.Licenses
                                                          Where l.IsTrial AndAlso l.IsValid AndAlso l.Expiration > Today
                                                          Select l.ProductId).Distinct.ToList

            ' Cycle through all the licensing information for this license
            For Each LicenseRow As DBLicense.LicensesRow In LoadedTempLicenseDB.Licenses.Rows
                '  To import licensing info, it needs the same org as the permanent license...
                If CInt(LicenseRow.OrgId) = m_LicensedOrgId Then
                    ' The org is checked again per row. The target is looked up in the temp
                    ' database, which holds only the valid, unexpired licenses copied from the
                    ' primary.
                    Dim TargetLicenseRow As DBLicense.LicensesRow = m_TempLicenseDB.Licenses.FindByLicenseId(LicenseRow.LicenseId)
                    ' Products outside AllProductsAllowingActivation never get client activations
                    ' merged, though their usage totals can still be carried over.
                    Dim ProductCanBeActivated As Boolean = AllProductsAllowingActivation.Contains(CType(LicenseRow.ProductIntId, ProductIds))
                    ' Only valid temp activations of this license are considered. Rejected client
                    ' activations are not carried forward.
                    Dim TempActivations As List(Of DBLicense.ActivationsRow) = (From a In LoadedTempLicenseDB.Activations
                                                                                Where a.LicenseId = LicenseRow.LicenseId AndAlso a.IsValid
                                                                                Select a).ToList

                    If TargetLicenseRow Is Nothing Then
                        ' A valid trial license with usage that is absent from the temp database
                        ' is added as a new row. Its counters are zeroed here, and the addition
                        ' below restores the loaded totals. For example, a loaded Limit1Total of
                        ' 40 becomes 0, then 0 plus 40, which is 40.
                        If (LicenseRow.Limit1Total <> 0 OrElse LicenseRow.Limit2Total <> 0 OrElse LicenseRow.Limit3Total <> 0) AndAlso
                                LicenseRow.IsTrial AndAlso LicenseRow.IsValid Then
                            '  A trial license with usage: add it to the temp license with cleared counters
                            TargetLicenseRow = m_TempLicenseDB.Licenses.NewLicensesRow
                            CopyDataRow(LoadedTempLicenseDB.Licenses, LicenseRow, TargetLicenseRow)
                            m_TempLicenseDB.Licenses.AddLicensesRow(TargetLicenseRow)
                            TargetLicenseRow.Limit1Total = 0
                            TargetLicenseRow.Limit2Total = 0
                            TargetLicenseRow.Limit3Total = 0
                        Else
                            ' Without a target row, the license only matters for its activations.
                            ' The row is skipped when it has no valid activations or the product
                            ' cannot be activated. It is also skipped when the product has no
                            ' valid license left in the temp database. Otherwise TargetLicenseRow
                            ' stays Nothing and only the activation import below runs.
                            If TempActivations.Count = 0 OrElse Not ProductCanBeActivated Then Continue For
                            '  Only merge activations of a product that still has a valid license
                            If Not (From l In m_TempLicenseDB.Licenses
                                    Where l.ProductIntId = LicenseRow.ProductIntId AndAlso l.IsValid
                                    Select True).FirstOrDefault Then Continue For
                        End If
                    End If

                    If TargetLicenseRow IsNot Nothing Then
                        ' Both the temp-period cap and the loaded row's own expiration can shorten
                        ' the target, and the earliest date wins. For example, with
                        ' TempLicenseDays 30 and a permanent target, the cap gives 30 days. A
                        ' loaded row due in 12 days then brings it down to 12.
                        If TargetLicenseRow.TempLicenseDays <> 0 Then
                            Dim TempLicenseExpiration As DateTime = Today.AddDays(TargetLicenseRow.TempLicenseDays)
                            '  Choose the one with the earliest expiration date
                            If TempLicenseExpiration < TargetLicenseRow.Expiration OrElse TargetLicenseRow.Expiration = DBDateZero Then
                                TargetLicenseRow.Expiration = TempLicenseExpiration
                            End If
                            If LicenseRow.Expiration <> DBDateZero AndAlso LicenseRow.Expiration < TargetLicenseRow.Expiration Then
                                TargetLicenseRow.Expiration = LicenseRow.Expiration
                            End If
                        End If
                        '  Add the usage counters of the temp license
                        TargetLicenseRow.Limit1Total += LicenseRow.Limit1Total
                        TargetLicenseRow.Limit2Total += LicenseRow.Limit2Total
                        TargetLicenseRow.Limit3Total += LicenseRow.Limit3Total
                    End If

                    Dim cProductId As ProductIds = CType(LicenseRow.ProductIntId, ProductIds)
                    ' Licenses of the product are ordered by creation date, so
                    ' FindLicenseForTempActivation fills the oldest license with free seats first.
                    If AllProductsAllowingActivation.Contains(cProductId) Then
                        Dim ProductLicenses As List(Of DBLicense.LicensesRow) = (From l In m_TempLicenseDB.Licenses
                                                                                 Where l.ProductIntId = LicenseRow.ProductIntId AndAlso l.IsValid
                                                                                 Order By l.CreateDate
                                                                                 Select l).ToList
                        For Each TempActRow As DBLicense.ActivationsRow In TempActivations
                            If TempActRow.IsValid Then
                                ' The matching permanent activation is found by computer name,
                                ' among valid, unexpired, non-trial primary licenses of the same
                                ' product.
                                Dim PermanentActRow As DBLicense.ActivationsRow = FindActivationsRow(cProductId, TempActRow,
                                                                                                     m_PrimaryLicenseDB.Activations,
                                                                                                     m_PrimaryLicenseDB.Licenses)
                                ' A temp activation whose machine was deactivated in the primary
                                ' license, so that the permanent row is invalid, is not merged at
                                ' all.
                                If PermanentActRow Is Nothing OrElse PermanentActRow.IsValid Then
                                    If PermanentActRow IsNot Nothing Then
                                        '  The activation is in the permanent license: only carry over its counters
                                        With TempActRow
                                            ' A machine already activated in the primary license
                                            ' is represented by that permanent row. A copy is
                                            ' added to the temp database only when the temp
                                            ' activation recorded usage, and then only to carry
                                            ' those counters.
                                            If .Limit1 <> 0 OrElse .Limit2 <> 0 OrElse .Limit3 <> 0 Then
                                                Dim NewActRow As DBLicense.ActivationsRow = m_TempLicenseDB.Activations.NewActivationsRow
                                                CopyDataRow(m_PrimaryLicenseDB.Activations, PermanentActRow, NewActRow)
                                                NewActRow.Limit1 = .Limit1
                                                NewActRow.Limit2 = .Limit2
                                                NewActRow.Limit3 = .Limit3
                                                ' Each copied row is stamped with the UTC time and
                                                ' the current logon id as its last alteration.
                                                NewActRow.AlterDate = DateTime.UtcNow
                                                NewActRow.AlteredBy = cMELRADEX.MELRADEX_GetLogonId
                                                If cMELRADEX.cMELRADEXLog.LogIsActive Then _
                                                    cMELRADEX.cMELRADEXLog.InsertMsg($"Adding ActivationsRow with counters ActivationId={NewActRow.ActivationId}, SystemId1={NewActRow.SystemId1}, LicenseId={NewActRow.LicenseId}", True, True)
                                                m_TempLicenseDB.Activations.AddActivationsRow(NewActRow)
                                            End If
                                        End With
                                    ElseIf ProductCanBeActivated Then
                                        '  A client activation only known to the temp license
                                        With TempActRow
                                            If .Expiration <> DBDateZero AndAlso .Expiration < Today AndAlso
                                                    ActiveTrialProductIds.Contains(LicenseRow.ProductId) Then
                                                ' An expired temp activation of a product that still
                                                ' has an active trial in the primary license gets a
                                                ' new expiration 10 days from today before it is
                                                ' placed.
                                                .Expiration = Today.AddDays(10)
                                            End If
                                            ' The license to bind to is chosen by remaining seats.
                                            ' If none has room, an expired license or the first
                                            ' license is used and the shortage is logged.
                                            Dim ActivationLicense As DBLicense.LicensesRow = FindLicenseForTempActivation(ProductLicenses, .ServerCount, .WorkstationCount, .SystemIdValue1)
                                            If ActivationLicense IsNot Nothing Then
                                                Dim NewActRow As DBLicense.ActivationsRow = m_TempLicenseDB.Activations.NewActivationsRow
                                                CopyDataRow(LoadedTempLicenseDB.Activations, TempActRow, NewActRow)
                                                ' A dated activation is extended to the chosen
                                                ' license's later expiration. An activation with no
                                                ' expiration keeps DBDateZero and so stays
                                                ' permanent.
                                                If ActivationLicense.Expiration > NewActRow.Expiration AndAlso NewActRow.Expiration <> DBDateZero Then
                                                    NewActRow.Expiration = ActivationLicense.Expiration
                                                End If
                                                ' The copied activation is rebound to the chosen
                                                ' license, which may differ from the license it came
                                                ' from.
                                                NewActRow.LicenseId = ActivationLicense.LicenseId
                                                If cMELRADEX.cMELRADEXLog.LogIsActive Then _
                                                    cMELRADEX.cMELRADEXLog.InsertMsg($"Adding ActivationsRow primary clone ActivationId={NewActRow.ActivationId}, SystemId1={NewActRow.SystemId1}, LicenseId={NewActRow.LicenseId}", True, True)
                                                m_TempLicenseDB.Activations.AddActivationsRow(NewActRow)
                                            End If
                                        End With
                                    End If
                                End If
                            End If
                        Next
                    End If
                End If
            Next

        Catch ex As Exception
            MELRADEX_AssertErrAttach(ex, "", "")
            Throw
        Finally
            cMELRADEX.MELRADEXExit(ModProc)
        End Try

    End Sub

    Public Function TempLicenseXML() As String

        ' Re-signs the temp database and returns it as XML. A fresh RSA key pair is generated on
        ' every call, its public half is stored in the package, and the XML is signed with its
        ' private half, which is then discarded. LoadLicenseString and MergeInTempLicense later
        ' verify the file with the key it carries. Because the result is the version to be saved,
        ' every summary's UpdatePending flag is cleared. This needs m_TempLicenseDB and the
        ' summaries to exist, so a load or CreateTempLicenseDB must have run first.
        Dim Ret As String
        Dim ModProc As Integer
        Try
            ModProc = cMELRADEX.MELRADEXEnter(ModuleName & ".TempLicenseXML", EnterExitTraceLevels.Detail)

            '  Generate new public/private key pair when we create a new license
            Dim rsa As New RSACryptoServiceProvider
            '  Set the new public key so that the license digital signature
            '   can be verified by the local license file.
            m_TempLicenseDB.LicensePackages(0).PublicKey = rsa.ToXmlString(False)

            ' AcceptChanges commits the new public key and any pending edits, so HasChanges is
            ' false until the next change.
            m_TempLicenseDB.AcceptChanges()

            '  This creates a license file the way it came in from the service
            Dim crypto As New MELRADEXCrypto.Signing
            ' GetXml produces the dataset's XML without its schema, and that text is what gets
            ' signed.
            Ret = crypto.SignXmlDocument(m_TempLicenseDB.GetXml, rsa.ToXmlString(True))

            '  We now give the license file to the callers so we have clean changes
            For Each summary As KeyValuePair(Of ProductIds, MELRADEX_LicenseSummary) In LicenseSummaries
                summary.Value.UpdatePending = False
            Next

        Catch ex As Exception
            MELRADEX_AssertErrAttach(ex, "", "")
            Throw
        Finally
            cMELRADEX.MELRADEXExit(ModProc)
        End Try

        Return Ret

    End Function

    Public Function PrimaryLicenseXML() As String

        Dim Ret As String
        Dim ModProc As Integer
        Try
            ModProc = cMELRADEX.MELRADEXEnter(ModuleName & ".PrimaryLicenseXML", EnterExitTraceLevels.Detail)
            ' The signed primary text is returned exactly as loaded. No in-memory edit to the
            ' primary database ever reaches the saved primary file.
            Ret = m_PrimaryLicenseString

        Catch ex As Exception
            MELRADEX_AssertErrAttach(ex, "", "")
            Throw
        Finally
            cMELRADEX.MELRADEXExit(ModProc)
        End Try

        Return Ret

    End Function

    Public Function VerifiedHash() As String

        ' Returns the embedded public key XML that primary licenses and license service responses
        ' must be signed with.
        Return My.Resources.MELRADEXLicenseKeyPublic

    End Function

    Public Function ExecuteServiceRequest(ByVal RequestDB As DBLicense, ByRef SignedLicense As String) As DBLicense

        ' One encrypted round trip to the license service. A new symmetric key and IV are
        ' generated for this request and encrypted with the service's public key. The request XML
        ' is encrypted with the symmetric key, and the reply is decrypted with the same key. The
        ' reply must carry a valid signature from the embedded public key. It is then parsed into
        ' a DBLicense, its date sentinel aligned and its changes accepted. SignedLicense receives
        ' the verified response text, which ActivateLicenses loads as the new primary license.
        Dim ndb As DBLicense
        Dim LicServ As MELRADEXLicServ.MELRADEXLicenseServiceSoapClient = Nothing
        Try
            ' SignedLicense is cleared first, so a caller that catches a failure never sees text
            ' from an earlier call.
            SignedLicense = ""
            LicServ = ConnectToLicenseService()
            Dim ResponseData As New MELRADEXCrypto.Data

            Using cAsym As New MELRADEXCrypto.Asymmetric()
                '  Set the license server public key
                cAsym.SetKeyFromXML(LicServ.MELRADEXLicenseServicePublicKey())
                '   Now send the request message to the license service and get one back
                '   arrange an encrypted message and send it using symmetric crypto..
                Dim EncMsg As New MELRADEXLicServ.MELRADEXEncryptedMessage
                ' The request uses the AES provider. The same EncryptType value is sent to the
                ' service and used to build the local symmetric object.
                EncMsg.EncryptType = MELRADEXCrypto.Symmetric.Provider.Aes
                '  Send the symmetric key and IV encrypted using the service's asymmetric
                '   public key
                Using cSym As New MELRADEXCrypto.Symmetric(CType(EncMsg.EncryptType, MELRADEXCrypto.Symmetric.Provider), False)

                    ' Key and IV are wrapped in separate Data objects so they can each be
                    ' encrypted for the service and then cleared after the exchange.
                    Dim cSymKey As New MELRADEXCrypto.Data(cSym.Key.Bytes)
                    Dim cSymIV As New MELRADEXCrypto.Data(cSym.IntializationVector.Bytes)
                    EncMsg.SymmetricKey = cAsym.Encrypt(cSymKey).Bytes
                    EncMsg.SymmetricIV = cAsym.Encrypt(cSymIV).Bytes

                    '  Finally set the encrypted message (request DB)
                    Dim ed As New MELRADEXCrypto.Data(RequestDB.GetXml)
                    EncMsg.Data = cSym.Encrypt(ed).Bytes

                    '  Get back the encrypted response data
                    Dim rcvdata As New MELRADEXCrypto.Data
                    ' The encrypted message is sent in a single LicenseRequest call. The reply
                    ' bytes are encrypted with the same symmetric key and IV.
                    rcvdata.Bytes = LicServ.LicenseRequest(EncMsg)

                    '  Decipher the resulting text portion of the message response
                    ResponseData = cSym.Decrypt(rcvdata)
                    ' Plaintext request data and the key material are cleared once the response
                    ' has been decrypted.
                    ed.Clear()
                    cSymKey.Clear()
                    cSymIV.Clear()
                End Using
            End Using

            '   Extract the signed license string from the response
            Dim crypto As New MELRADEXCrypto.Signing
            ' A reply that does not verify against the embedded key is rejected with message 4127
            ' before any of it is parsed.
            If crypto.VerifyXMLSignature(ResponseData.Text, My.Resources.MELRADEXLicenseKeyPublic) = False Then
                Throw New MELRADEXStdBaseLib.MELRADEXException(cMELRADEX, MELRADEX_Msg(4127), 0)
            End If
            SignedLicense = ResponseData.Text

            Dim sr As New System.IO.StringReader(ResponseData.Text)
            ndb = New DBLicense
            ndb.ReadXml(sr)
            ResponseData.Clear()
            Dim tsDifference As TimeSpan
            ' A reply may carry a license package or only a request row, for example when the
            ' service returns just a result code. The date sentinel is read from whichever is
            ' present.
            If ndb.LicensePackages IsNot Nothing AndAlso ndb.LicensePackages.Rows.Count > 0 Then
                If ndb.LicensePackages(0).IsDBDateZeroNull Then _
                            ndb.LicensePackages(0).DBDateZero = DBDateZero
                tsDifference = ndb.LicensePackages(0).DBDateZero - DBDateZero
            Else
                If ndb.LicenseRequest(0).IsDBDateZeroNull Then _
                            ndb.LicenseRequest(0).DBDateZero = DBDateZero
                tsDifference = ndb.LicenseRequest(0).DBDateZero - DBDateZero
            End If
            If Math.Abs(tsDifference.TotalMinutes) > 1 Then
                AdjustTimeValues(tsDifference, ndb)
            End If

            ' Accepting changes makes the parsed and adjusted rows the unchanged baseline of the
            ' returned dataset.
            ndb.AcceptChanges()
            sr.Dispose()
            sr = Nothing

        Catch ex As Exception
            ndb = Nothing
            Throw
        Finally
            ' The service client is disposed on every path, including failures after the
            ' connection succeeded.
            If LicServ IsNot Nothing Then
                CType(LicServ, IDisposable).Dispose()
                LicServ = Nothing
            End If
        End Try

        Return ndb

    End Function

    Public Function MELRADEX_InitV(
            ByRef P1 As String, ByRef P2 As Integer, ByRef P3 As Integer, ByRef P4 As DateTime, ByRef P5 As Integer, ByRef P6 As Integer, ByRef P7 As Integer, ByVal P8 As String, Optional ByRef P9 As String = ""
            ) As Boolean

        ' Public pass-through to the serial check. P1 is the serial, which comes back normalised.
        ' P2 to P7 receive product id, sequence, expiration, options, server count and client
        ' count. P8 is the options file path and P9 the failure reason.
        MELRADEX_InitV = MELRADEX_ValidateProdSerial(P1, P2, P3, P4, P5, P6, P7, P8, P9)

    End Function


    '***************************************************
    '*  Input   ProdSerial = product serial number     *
    '*  Input   DBFilePath = options file DB path      *
    '*  Output  ProductId  = product id                *
    '*  Output  Sequence   = sequence number           *
    '*  Output  ExpireDate = expiration date           *
    '*  Output  LicOptions = license options           *
    '*  Output  ServerCount= number of servers         *
    '*  Output  ClientCount= number of workstations    *
    '*  Returns True if valid code                     *
    '***************************************************
    Private Function MELRADEX_ValidateProdSerial(ByRef ProdSerial As String, ByRef ProductId As Integer,
                               ByRef Sequence As Integer, ByRef ExpireDate As DateTime, ByRef LicOptions As Integer, ByRef ServerCount As Integer, ByRef ClientCount As Integer,
                               ByVal DBFilePath As String, ByRef FailReason As String) As Boolean

        ' Checks a five-group numeric serial. It loads a checksummed list of revoked serials,
        ' parses and normalises the serial, and rearranges its digits. It then verifies two check
        ' values, decodes product, sequence, options, seat counts and expiration, and rejects
        ' revoked serials. When option bit 2 is set and an options path is given, the first-use
        ' date kept in that file caps the expiration at 30 days after first use. Any check failure
        ' sets FailReason and leaves through Exit Try with False.
        Dim ModProc As Integer

        Dim Field(4) As Integer
        Dim Xi As String

        Dim w As Integer
        Dim Pos As Integer
        Dim ExpDate As Integer
        Dim TempDate As DateTime
        Dim Hash1, Hash2 As Integer
        Dim Dummy As Integer
        Dim Retry As Boolean
        Dim ValRet As Boolean = False
        Dim Option1 As String

        Try

            ModProc = cMELRADEX.MELRADEXEnter(ModuleName & ".MELRADEX_ValidateProdSerial", EnterExitTraceLevels.Detail)

            '  This little loop initializes the sorted MELRADEXInit5A.bin array inside
            '    the module code.
            Static InvalidSerials() As String
            ' A Static local in an instance method lives for the lifetime of this object. The list
            ' is read once per instance, and the read is retried on every call while the list is
            ' still empty.
            If InvalidSerials Is Nothing OrElse InvalidSerials.Length = 0 Then
                ReDim InvalidSerials(-1)

                Dim FileName As String = cMELRADEX.MELRADEX_GetAppPath() & "MELRADEXInit5A.bin"
                Dim Fs As System.IO.FileStream
                Dim Br As System.IO.BinaryReader
                If System.IO.File.Exists(FileName) Then

                    Fs = New System.IO.FileStream(FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    Br = New System.IO.BinaryReader(Fs)
                    ' The file is a count, then five Int32 values per serial, then a trailing
                    ' Int32 that must equal a running sum over all values.
                    Dim Count As Integer = Br.ReadInt32
                    ReDim InvalidSerials(Count - 1)
                    Dim B(4) As Integer
                    For Index As Integer = 0 To Count - 1
                        For Ndx As Integer = 0 To 4
                            B(Ndx) = Br.ReadInt32()
                            ' Each value adds its remainder modulo 7 plus its integer quotient by
                            ' 100 to Hash1. The whole file is then compared against the trailing
                            ' value.
                            Hash1 += (B(Ndx) Mod 7) + B(Ndx) \ 100
                        Next
                        ' The same fixed-width 6-5-6-5-5 format as the normalised serial below is
                        ' used, so BinarySearch compares identical string shapes.
                        InvalidSerials(Index) = String.Format("{0:000000}-{1:00000}-{2:000000}-{3:00000}-{4:00000}", B(0), B(1), B(2), B(3), B(4))
                    Next

                    Hash2 = Br.ReadInt32()
                    Br.Close()
                    Fs.Close()

                    ' A sum mismatch discards the whole list, and the emptiness test below then
                    ' stops validation.
                    If Hash1 <> Hash2 Then
                        ReDim InvalidSerials(-1)
                    End If
                End If

                If InvalidSerials.Length = 0 Then
                    FailReason = "MELRADEXInit5A.bin was not found. "
                    Exit Try
                End If
                ' The list is sorted with the default string comparer, which is the comparer
                ' BinarySearch uses below, so the search is valid.
                System.Array.Sort(InvalidSerials)
            End If

            Dim S As String = ProdSerial

            For Pos = 0 To 4
                Xi = cMELRADEX.MELRADEX_ParseDelimitedString(S, "-")
                ' The serial must yield five non-empty numeric segments. A missing hyphen or a
                ' non-numeric part stops validation with a specific reason.
                If Len(Xi) = 0 Then
                    FailReason = "Hyphen delimiter is missing. "
                    Exit Try
                End If
                If Not IsNumeric(Xi) Then
                    FailReason = "Serial segment '" & Xi & "' is not numeric. "
                    Exit Try
                End If

                Field(Pos) = CInt(Xi)
            Next

            ' Decrypt Pass Two
            ProdSerial = String.Format("{0:000000}-{1:00000}-{2:000000}-{3:00000}-{4:00000}", Field(0), Field(1), Field(2), Field(3), Field(4))
            ' ProdSerial is ByRef, so the caller gets the zero-padded form back. S becomes the
            ' same digits without hyphens, 27 characters when no group exceeds its width.
            S = String.Format("{0:000000}{1:00000}{2:000000}{3:00000}{4:00000}", Field(0), Field(1), Field(2), Field(3), Field(4))

            ' Every Mid position used after this point refers to this reordered digit string, not
            ' to the digits as typed.
            S = Mid(S, 6, 2) + Mid(S, 15, 2) + Mid(S, 1, 2) + Mid(S, 10, 5) + Mid(S, 17, 2) + Mid(S, 21, 3) + Mid(S, 8, 2) + Mid(S, 24, 2) + Mid(S, 3, 3) + Mid(S, 26, 2) + Mid(S, 19, 2)
            ' w is an offset that is subtracted, in different ways, from each decoded field below.
            w = CShort(Mid(S, 20, 2))
            Hash1 = CShort(Mid(S, 25, 2))
            Hash2 = CShort(Mid(S, 27, 1))

            ' Dummy is the sum of each digit times its 1-based position, over all but the last
            ' three digits. The check values taken from the reordered string must match two
            ' reductions of that sum.
            For Pos = 1 To Len(S) - 3
                Dummy += Pos * CShort(Mid(S, Pos, 1))
            Next

            If Not (Dummy \ 11) Mod 100 = Hash1 Then
                FailReason = "Hash1 is invalid. "
                Exit Try
            End If

            If Dummy Mod 10 <> Hash2 Then
                FailReason = "Hash2 is invalid. "
                Exit Try
            End If

            ' Mod, \ and * bind tighter than subtraction, so each line subtracts an
            ' already-reduced w term. For example, this one subtracts w Mod 31 from the
            ' three-digit value.
            LicOptions = CInt(Mid(S, 22, 3)) - w Mod 31
            ProductId = CInt(Mid(S, 2, 2)) - w \ 3
            Sequence = CInt(Mid(S, 1, 1) + Mid(S, 6, 6)) - 120746 - w * 5
            ' Bit 64 is LicenseOptions.Servers. Such serials take a five-digit server count with a
            ' minimum of 90 and never grant workstations.
            If (LicOptions And 64) <> 0 Then
                ServerCount = CInt(Mid(S, 4, 2) + Mid(S, 12, 3)) - w Mod 10
                If ServerCount < 90 Then
                    FailReason = "ServerCount is too low. "
                    Exit Try
                End If
                '  No clients are allowed for these
                ClientCount = 0
            Else
                ServerCount = CInt(Mid(S, 4, 2)) - w Mod 10
                ClientCount = CInt(Mid(S, 12, 3)) - 5 - w \ 2
            End If

            ' w * w \ 7 is evaluated as (w*w)\7. Adding 1900000 or 2000000 produces a year times
            ' 1000 plus a day number, and values from 90000 up go to the lower range. DateSerial
            ' then turns that into a date, with day 0 meaning the last day of the previous year.
            ExpDate = CInt(Mid(S, 15, 5)) - 257 - w * w \ 7
            If ExpDate >= 90000 Then
                ExpDate += 1900000
            Else
                ExpDate += 2000000
            End If
            If ExpDate = 0 Then
                ExpireDate = DateZero
            Else
                ExpireDate = DateSerial(ExpDate \ 1000, 1, 0 + ExpDate Mod 1000)
            End If

            ' All decoded fields must be in range. This only sets ValRet; the revocation check
            ' below can still turn it back to False.
            If ProductId > 0 And ServerCount >= 0 And ClientCount >= 0 And Sequence > 0 And LicOptions >= 0 Then
                ValRet = True
            Else
                FailReason = "Decoded values are invalid. "
            End If

            ' An empty revocation list makes every serial fail. A serial found in the sorted list
            ' fails as invalidated.
            If InvalidSerials.Length = 0 Then
                FailReason = "License validation was suspended. "
                ValRet = False
                Exit Try
            ElseIf System.Array.BinarySearch(InvalidSerials, ProdSerial) >= 0 Then
                FailReason = "License has been invalidated. "
                ValRet = False
                Exit Try
            End If

            ' Bit 2 is LicenseOptions.Trial30. Without it, or without an options path, the decoded
            ' expiration is returned unchanged.
            If (LicOptions And 2) = 0 OrElse Len(DBFilePath) = 0 Then
                Exit Try
            End If

            Option1 = ""
            Dim OptionTable As New System.Data.DataTable("Options")
            With OptionTable.Columns
                .Add("MaxWarnErrors", GetType(Integer))
                .Add("MaxSevereErrors", GetType(Integer))
                .Add("UITraceFolder", GetType(String))
                .Add("TraceUserInterface", GetType(Boolean))
                .Add("ProductId", GetType(Integer))
                .Add("Register5", GetType(String))
            End With
            ' ProductId is the primary key, so Rows.Find locates the product's options row
            ' directly.
            OptionTable.PrimaryKey = New System.Data.DataColumn() {OptionTable.Columns("ProductId")}

            Dim row As System.Data.DataRow

            If System.IO.File.Exists(DBFilePath) Then
                ' The file is written with its schema below, so ReadXml restores typed columns
                ' into this table.
                OptionTable.ReadXml(DBFilePath)
                OptionTable.AcceptChanges()
            Else
                ' When the file does not exist yet, its folder is created so the first-use date
                ' can be written below.
                Dim FolderPath As String = cMELRADEX.MELRADEX_GetDirFromPath(DBFilePath, False)
                If System.IO.Directory.Exists(FolderPath) = False Then
                    System.IO.Directory.CreateDirectory(FolderPath)
                End If
            End If

            row = OptionTable.Rows.Find(ProductId)
            If row Is Nothing Then
                'We need to initialize all fields
                row = OptionTable.NewRow
                ' A new product row gets default option values and an empty Register5, which means
                ' no first-use date has been recorded.
                row("MaxWarnErrors") = 500
                row("MaxSevereErrors") = 500
                row("UITraceFolder") = ""
                row("TraceUserInterface") = False
                row("ProductId") = ProductId
                row("Register5") = ""
                OptionTable.Rows.Add(row)
            Else
                Option1 = cMELRADEX.MELRADEX_StringFromObj(row("Register5"))
            End If

            ' A recorded first-use date allows 30 days from that date. An unreadable value sets
            ' the limit to yesterday, which expires the serial. For example, a date stored 10 days
            ' ago leaves 20 days.
            If Len(Option1) <> 0 Then
                Option1 = MELRADEXCrypto.Symmetric.MELRADEX_Decrypt(Option1, 1, "REPLACE_WITH_OPTIONS_KEY")

                If IsDate(Option1) Then
                    TempDate = CDate(Option1).AddDays(30)
                Else
                    TempDate = DateTime.UtcNow.AddDays(-1)
                End If
            Else
                ' On first use today's date is encrypted into Register5 and saved, and the 30-day
                ' window starts now.
                TempDate = DateTime.UtcNow.AddDays(30)
                Option1 = DateTime.UtcNow.ToShortDateString
                Option1 = MELRADEXCrypto.Symmetric.MELRADEX_Encrypt(Option1, 1, "REPLACE_WITH_OPTIONS_KEY")
                row("Register5") = Option1
                OptionTable.AcceptChanges()

                ForceAllUTCTimes(OptionTable)
                ' Writing is retried once a second for up to 30 seconds to ride out a locked file.
                ' Each failure is logged, and after the timeout the loop ends without rethrowing.
                Dim TimeoutTime As DateTime = DateTime.UtcNow.AddSeconds(30)
                Do
                    Try
                        Retry = False
                        OptionTable.WriteXml(DBFilePath, System.Data.XmlWriteMode.WriteSchema)
                    Catch ex As Exception
                        cMELRADEX.MELRADEX_ErrAttach(0, "", False, -1, False, , , ex, "")
                        If DateTime.UtcNow < TimeoutTime Then
                            Retry = True
                            Threading.Thread.Sleep(1000)
                        End If
                    End Try
                Loop While Retry

            End If
            OptionTable.Dispose()
            OptionTable = Nothing
            ' When the serial's own expiration comes earlier than the 30-day window, it wins and
            ' option bit 1 (Trial) is cleared. A permanent serial therefore keeps its expiration
            ' and loses the Trial bit.
            If TempDate > ExpireDate Then
                TempDate = ExpireDate
                LicOptions = LicOptions And Not 1
            End If
            ' Otherwise the 30-day window shortens the returned expiration.
            If TempDate < ExpireDate Then
                ExpireDate = TempDate
            End If

        Catch ex As Exception
            MELRADEX_AssertErrAttach(ex, "", "")
            Throw
        Finally
            ' On success FailReason is always returned empty, whatever was written into it
            ' earlier.
            If ValRet = True Then
                FailReason = ""
            End If
            cMELRADEX.MELRADEXExit(ModProc)
        End Try

        Return ValRet

    End Function

    ''' <summary>
    ''' Count up how many machines are active for each product.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ComputeUsageFromActivations(ByVal ProductId As ProductIds)

        ' Recounts used seats for one product from its active machines. It covers every machine
        ' that is licensed or not from the primary license, so unlicensed temp or local machines
        ' are still counted. UsedUndetermined is only reset here. The result overwrites whatever
        ' UseLicense or an earlier call stored.
        Dim ModProc As Integer
        Try
            ModProc = cMELRADEX.MELRADEXEnter(ModuleName & ".ComputeUsageFromActivations", EnterExitTraceLevels.Detail)

            Dim ls As MELRADEX_LicenseSummary = LicenseSummary(ProductId)
            ls.UsedServers = 0
            ls.UsedUndetermined = 0
            ls.UsedWrksta = 0

            If ls.ActiveMachines IsNot Nothing Then
                For Each am As MELRADEX_ActiveMachine In ls.ActiveMachines.Values
                    If am.IsLicensed OrElse am.FromPrimaryLicense = False Then
                        ls.UsedServers += am.ServerCount
                        ' AndAlso binds tighter than OrElse, so workstation seats are skipped only
                        ' for machines from a server license while the running product is one of
                        ' the three listed ids. The running product is read from the base object,
                        ' not from the ProductId argument.
                        If (am.Flags And Activations_Flags.FromServerLicense) = 0 OrElse
                                cMELRADEX.MELRADEX_ProductId <> ProductIds.TimeSlipAdjustments AndAlso
                                cMELRADEX.MELRADEX_ProductId <> ProductIds.SPFolderChangeDeletionHandler AndAlso
                                cMELRADEX.MELRADEX_ProductId <> ProductIds.SPCountryList Then _
                                ls.UsedWrksta += am.WorkstationCount
                    End If
                Next
            End If

            If cMELRADEX.cMELRADEXLog.LogIsActive Then cMELRADEX.cMELRADEXLog.InsertMsg(String.Format("ProductId={0}, Servers={1:n0}, UsedServers={2:n0}, Workstations={3:n0}, UsedWrksta={4:n0}",
                                                                                 ProductId.ToString, ls.Servers, ls.UsedServers, ls.Workstations, ls.UsedWrksta), True, True)

        Catch ex As Exception
            MELRADEX_AssertErrAttach(ex, "", "")
            Throw
        Finally
            cMELRADEX.MELRADEXExit(ModProc)
        End Try

    End Sub

    ''' <summary>
    ''' Increment license usage
    ''' </summary>
    ''' <param name="ProductId"></param>
    ''' <param name="Limit1Increment"></param>
    ''' <param name="Limit2Increment"></param>
    ''' <param name="Limit3Increment"></param>
    ''' <param name="NICMAC"></param>
    ''' <param name="SID"></param>
    ''' <param name="ComputerName"></param>
    ''' <remarks>
    ''' This counts the incremental usage of the license for correcting the usage value
    ''' </remarks>
    Public Sub IncrementLicenseUsage(ByVal ProductId As ProductIds, ByVal Limit1Increment As Decimal, Optional ByVal Limit2Increment As Decimal = 0, Optional ByVal Limit3Increment As Decimal = 0, Optional ByVal NICMAC As String = "", Optional ByVal SID As String = "", Optional ByVal ComputerName As String = "")

        ' Adds a usage increment to a product's current totals and, when a computer name is given,
        ' to that machine's current counters. A call with all three increments at zero does
        ' nothing. The summary is marked UpdatePending, so the next SaveLicenseChanges writes the
        ' totals into the product's first temp license row.
        Dim ModProc As Integer
        Try
            ModProc = cMELRADEX.MELRADEXEnter(ModuleName & ".IncrementLicenseUsage", EnterExitTraceLevels.Detail)
            If Limit2Increment = 0 AndAlso Limit1Increment = 0 AndAlso Limit3Increment = 0 Then Exit Try

            ' NICMAC and SID are upper-cased to match how they are stored. FindActiveMachine
            ' upper-cases the computer name itself.
            NICMAC = NICMAC.ToUpperInvariant
            SID = SID.ToUpperInvariant

            Dim ls As MELRADEX_LicenseSummary = LicenseSummary(ProductId)

            ls.Limit1TotalCurrent += Limit1Increment
            ls.Limit2TotalCurrent += Limit2Increment
            ls.Limit3TotalCurrent += Limit3Increment

            ls.UpdatePending = True
            'Add an activation record only if computername supplied, else machine values not supplied
            If Len(ComputerName) > 0 Then

                Dim FoundActRow As MELRADEX_ActiveMachine = ls.FindActiveMachine(NICMAC, SID, ComputerName)
                ' A machine first seen here gets an empty activation id and neither source flag.
                ' SaveLicenseChanges only writes activation rows for machines flagged
                ' FromTempLicense or carrying a deactivation request.
                If FoundActRow Is Nothing Then
                    FoundActRow = New MELRADEX_ActiveMachine
                    FoundActRow.ActivationId = Guid.Empty
                    FoundActRow.NICMAC = NICMAC
                    FoundActRow.SID = SID
                    FoundActRow.ComputerName = ComputerName
                    If ls.ActiveMachines Is Nothing Then _
                        ls.ActiveMachines = New Generic.Dictionary(Of String, MELRADEX_ActiveMachine)(16, StringComparer.OrdinalIgnoreCase)
                    ls.ActiveMachines.Add(FoundActRow.Key, FoundActRow)
                End If
                With FoundActRow
                    .Limit1Current += Limit1Increment
                    .Limit2Current += Limit2Increment
                    .Limit3Current += Limit3Increment
                End With

            End If

        Catch ex As Exception
            cMELRADEX.MELRADEX_ErrAttach(0, "", False, -1, False, , , ex, "")
            Throw
        Finally
            cMELRADEX.MELRADEXExit(ModProc)
        End Try

    End Sub

    ''' <summary>
    ''' This commits any changes in the license summaries corresponding to each 
    '''    product into the license db
    ''' </summary>
    ''' <param name="UnsavedChanges">True is any changes are present in the license db in memory vs. file</param>
    ''' <param name="NumActivated">The number of servers / workstations activated</param>
    ''' <param name="NumNeedActivation">The number of servers / workstations activated that need activation</param>
    ''' <remarks></remarks>
    Public Function SaveLicenseChanges(ByRef UnsavedChanges As Boolean, ByRef NumActivated As Integer, ByRef NumNeedActivation As Integer) As Boolean

        ' Writes the in-memory summaries back into the temp database. For each product with
        ' pending updates, usage totals go into the oldest temp license and the other licenses are
        ' zeroed. Deactivation requests become copies of the permanent activation, and temp
        ' machines are deleted, matched or created as activation rows. Then seats are tallied for
        ' every product and usage is recomputed. Exceptions are logged but not rethrown, so the
        ' caller just gets the value of Ret and output counts reached so far. The return value is
        ' True when any counted machine still carries an activation or deactivation request flag.
        Dim Ret As Boolean = False
        Dim ModProc As Integer
        Try
            ModProc = cMELRADEX.MELRADEXEnter(ModuleName & ".SaveLicenseChanges", EnterExitTraceLevels.Detail)
            ' The outputs are reset first because they are accumulated across all products below.
            UnsavedChanges = False
            NumActivated = 0
            NumNeedActivation = 0

            'Ensure initialized
            If m_LicenseSummaries Is Nothing Then m_LicenseSummaries = New Generic.Dictionary(Of ProductIds, MELRADEX_LicenseSummary)

            'Cycle through products looking for licenses & activations that need saving
            For Each Entry As KeyValuePair(Of ProductIds, MELRADEX_LicenseSummary) In m_LicenseSummaries
                Dim cProductId As ProductIds = Entry.Key
                Dim intProductId As Integer = CInt(cProductId)
                Dim ls As MELRADEX_LicenseSummary = Entry.Value
                Dim ProductCanBeActivated As Boolean = AllProductsAllowingActivation.Contains(cProductId)
                ' Only summaries flagged by IncrementLicenseUsage, UseLicense or a load edit are
                ' written back. Every summary still takes part in the tally and usage recount
                ' further down.
                If ls.UpdatePending Then

                    '  The temp licenses of the product ordered by creation determine the order
                    '   in which client activations are assigned to licenses
                    Dim DBLicenseList As List(Of DBLicense.LicensesRow) = (From l In m_TempLicenseDB.Licenses
                                                                           Where l.ProductIntId = intProductId AndAlso l.IsValid
                                                                           Order By l.CreateDate
                                                                           Select l).ToList

                    '  Check to see if the first license has the same data as saved in the
                    '  license summary.  If not, change it to match

                    If DBLicenseList.Count = 0 Then
                        ' A product with no valid temp license cannot hold usage, so its pending
                        ' flag is dropped. Continue For also skips this product's tally below.
                        ls.UpdatePending = False
                        Continue For
                    Else
                        '  Update first version - clear others.
                        If DBLicenseList(0).Limit1Total <> ls.Limit1TotalCurrent Then
                            ' All of a product's usage is kept on its oldest valid temp license.
                            ' For example, a current total of 75 spread as 50 and 25 over two
                            ' licenses becomes 75 on the first and 0 on the second.
                            DBLicenseList(0).Limit1Total = ls.Limit1TotalCurrent
                            DBLicenseList(0).AlterDate = DateTime.UtcNow
                            DBLicenseList(0).AlteredBy = cMELRADEX.MELRADEX_GetLogonId
                        End If
                        If DBLicenseList(0).Limit2Total <> ls.Limit2TotalCurrent Then
                            DBLicenseList(0).Limit2Total = ls.Limit2TotalCurrent
                            DBLicenseList(0).AlterDate = DateTime.UtcNow
                            DBLicenseList(0).AlteredBy = cMELRADEX.MELRADEX_GetLogonId
                        End If
                        If DBLicenseList(0).Limit3Total <> ls.Limit3TotalCurrent Then
                            DBLicenseList(0).Limit3Total = ls.Limit3TotalCurrent
                            DBLicenseList(0).AlterDate = DateTime.UtcNow
                            DBLicenseList(0).AlteredBy = cMELRADEX.MELRADEX_GetLogonId
                        End If
                        For intRowNdx As Integer = 1 To DBLicenseList.Count - 1
                            With DBLicenseList(intRowNdx)
                                ' Later licenses are only written when they still hold usage, so
                                ' rows that are already zero are not marked as modified.
                                If .Limit1Total + .Limit2Total + .Limit3Total > 0 Then
                                    .Limit1Total = 0
                                    .Limit2Total = 0
                                    .Limit3Total = 0
                                End If
                            End With
                        Next

                    End If

                    If ls.ActiveMachines IsNot Nothing Then
                        '  Add any activation records that need to be saved to identify an invalid activation
                        ' If application has modified activations and needs to change
                        Dim DeletedMachineKeys As New Generic.List(Of String)
                        For Each kvpActiveMachine As KeyValuePair(Of String, MELRADEX_ActiveMachine) In ls.ActiveMachines
                            Dim ActMachine As MELRADEX_ActiveMachine = kvpActiveMachine.Value
                            With ActMachine
                                ' A deactivation request only has an effect if the machine has a
                                ' matching valid activation in the primary license. The request is
                                ' recorded as a temp row copied from that activation, carrying the
                                ' machine's flags and seats.
                                If (.Flags And Activations_Flags.DeActivationRequest) <> 0 Then
                                    '  The activation that is to be deactivated came from the primary license

                                    Dim PermanentActivationRow As DBLicense.ActivationsRow =
                                        FindActivationsRow(cProductId, ActMachine, m_PrimaryLicenseDB.Activations,
                                                           m_PrimaryLicenseDB.Licenses)
                                    If PermanentActivationRow Is Nothing Then
                                        '  Nothing to deactivate in the primary license
                                        Continue For
                                    End If

                                    '   An activation request to be de-activated.  The request was transferred from
                                    '   the primary license - that is, the permanent stable license file
                                    '   So deactivate it here
                                    Dim NewActRow As DBLicense.ActivationsRow = m_TempLicenseDB.Activations.NewActivationsRow
                                    CopyDataRow(m_PrimaryLicenseDB.Activations, PermanentActivationRow, NewActRow)
                                    With NewActRow
                                        .AlterDate = DateTime.UtcNow
                                        .AlteredBy = cMELRADEX.MELRADEX_GetLogonId
                                        .Flags = ActMachine.Flags
                                        .Limit1 = 0
                                        .Limit2 = 0
                                        .Limit3 = 0
                                        .ServerCount = ActMachine.ServerCount
                                        ' Identity slots are written in the fixed layout that
                                        ' SystemIdValueFromRow reads back: computer name,
                                        ' upper-cased SID, an empty slot, then NICMAC in the
                                        ' OSVersionString slot.
                                        .SystemId1 = MELRADEXLicense.SystemIdTypes.ComputerName
                                        .SystemId2 = MELRADEXLicense.SystemIdTypes.SID
                                        .SystemId3 = MELRADEXLicense.SystemIdTypes.None
                                        .SystemId4 = MELRADEXLicense.SystemIdTypes.OSVersionString
                                        .SystemId5 = MELRADEXLicense.SystemIdTypes.None
                                        .SystemIdValue1 = If(ActMachine.ComputerName, "")
                                        .SystemIdValue2 = If(ActMachine.SID.ToUpperInvariant, "")
                                        .SystemIdValue3 = ""
                                        .SystemIdValue4 = If(ActMachine.NICMAC.ToUpperInvariant, "")
                                        .SystemIdValue5 = ""
                                        .WorkstationCount = ActMachine.WorkstationCount
                                        '  Remove any pre-existing entry with this activation id
                                        Dim ActRow As DBLicense.ActivationsRow = m_TempLicenseDB.Activations.FindByActivationId(.ActivationId)
                                        ' An existing temp row with the same activation id is
                                        ' replaced, so only one row per activation is kept.
                                        If ActRow IsNot Nothing Then
                                            m_TempLicenseDB.Activations.Rows.Remove(ActRow)
                                            UnsavedChanges = True
                                        End If
                                        If cMELRADEX.cMELRADEXLog.LogIsActive Then _
                                                cMELRADEX.cMELRADEXLog.InsertMsg($"Adding ActivationsRow ActivationId={.ActivationId}, SystemId1={.SystemId1}, LicenseId={.LicenseId}", True, True)
                                    End With
                                    m_TempLicenseDB.Activations.AddActivationsRow(NewActRow)

                                Else
                                    '  The activation does not come from a primary license and it must always have its fields updated
                                    '   unless the product is reduced to zero in which case it must be deleted

                                    If .FromTempLicense Then
                                        '  If the product no longer permits activations or the machine has no seats, delete it
                                        If (ProductCanBeActivated = False OrElse (.ServerCount = 0) AndAlso (.WorkstationCount = 0)) Then
                                            ' A temp machine whose product no longer allows
                                            ' activation, or which holds no seats, loses its
                                            ' activation row. Its dictionary entry is removed
                                            ' after the loop. If no row exists, the entry is left
                                            ' in place.
                                            Dim ActRow As DBLicense.ActivationsRow = m_TempLicenseDB.Activations.FindByActivationId(.ActivationId)
                                            If ActRow Is Nothing Then Continue For
                                            m_TempLicenseDB.Activations.Rows.Remove(ActRow)
                                            UnsavedChanges = True
                                            DeletedMachineKeys.Add(kvpActiveMachine.Key)
                                            Continue For
                                        End If
                                    End If

                                    '  At this point the activation is valid and must be updated only
                                    '     Since it came from a Temp license
                                    If .FromTempLicense Then
                                        If (.ServerCount > 0) OrElse (.WorkstationCount > 0) Then
                                            '  We update the database using the active machine data.  Hence, we should match this with an entry to update.
                                            '   If updated then we update the license id since this could change
                                            '     based on current license data
                                            Dim ActRow As DBLicense.ActivationsRow = Nothing

                                            ' A stored activation id that is not in the temp
                                            ' database is cleared, so the machine is matched again
                                            ' by computer name or given a new id below.
                                            If .ActivationId <> Guid.Empty Then
                                                ActRow = m_TempLicenseDB.Activations.FindByActivationId(.ActivationId)
                                                '  Get rid of bad activationid that is not present in the temp license
                                                If ActRow Is Nothing Then
                                                    .ActivationId = Guid.Empty
                                                End If
                                            End If
                                            ' The target license is chosen before the row lookup.
                                            ' DBLicenseList is non-empty here because empty lists
                                            ' were skipped above, so the fallback to its first
                                            ' entry never fails. The chosen license is used both
                                            ' for new rows and to rebind existing ones.
                                            Dim ActivationLicense As DBLicense.LicensesRow = FindLicenseForTempActivation(DBLicenseList, ActMachine.ServerCount, ActMachine.WorkstationCount, ActMachine.ComputerName)

                                            '   Find an activations row with that computer name
                                            If ActRow Is Nothing Then
                                                ' Row matching runs in order: by activation id, then
                                                ' by computer name in the temp database, then by
                                                ' computer name in the primary database, and finally
                                                ' a brand-new row.
                                                ActRow = FindActivationsRow(cProductId, ActMachine,
                                                                            m_TempLicenseDB.Activations,
                                                                            m_TempLicenseDB.Licenses)
                                                If ActRow Is Nothing Then
                                                    Dim PermanentActivationRow As DBLicense.ActivationsRow =
                                                        FindActivationsRow(cProductId, ActMachine,
                                                                           m_PrimaryLicenseDB.Activations,
                                                                           m_PrimaryLicenseDB.Licenses)
                                                    If PermanentActivationRow IsNot Nothing Then
                                                        '  Match an activation in the permanent license data
                                                        '   and save a new record from it
                                                        ActRow = m_TempLicenseDB.Activations.NewActivationsRow
                                                        CopyDataRow(m_PrimaryLicenseDB.Activations,
                                                                    PermanentActivationRow, ActRow)
                                                        With ActRow
                                                            .AlterDate = DateTime.UtcNow
                                                            .AlteredBy = cMELRADEX.MELRADEX_GetLogonId
                                                            .Limit1 = 0
                                                            .Limit2 = 0
                                                            .Limit3 = 0
                                                            .ServerCount = ActMachine.ServerCount
                                                            .SystemId1 = MELRADEXLicense.SystemIdTypes.ComputerName
                                                            .SystemId2 = MELRADEXLicense.SystemIdTypes.SID
                                                            .SystemId3 = MELRADEXLicense.SystemIdTypes.None
                                                            .SystemId4 = MELRADEXLicense.SystemIdTypes.OSVersionString
                                                            .SystemId5 = MELRADEXLicense.SystemIdTypes.None
                                                            .SystemIdValue1 =
                                                                If(ActMachine.ComputerName, "")
                                                            .SystemIdValue2 =
                                                                If(ActMachine.SID.ToUpperInvariant, "")
                                                            .SystemIdValue3 = ""
                                                            .SystemIdValue4 =
                                                                If(ActMachine.NICMAC.ToUpperInvariant, "")
                                                            .SystemIdValue5 = ""
                                                            .WorkstationCount = ActMachine.WorkstationCount

                                                            '  Remove any pre-existing entry with this activation id
                                                            Dim ActRowToRemove As DBLicense.ActivationsRow =
                                                                m_TempLicenseDB.Activations.FindByActivationId(
                                                                    .ActivationId)
                                                            If ActRowToRemove IsNot Nothing Then
                                                                m_TempLicenseDB.Activations.Rows.Remove(
                                                                    ActRowToRemove)
                                                            End If

                                                            If cMELRADEX.cMELRADEXLog.LogIsActive Then _
                                                                cMELRADEX.cMELRADEXLog.InsertMsg(
                                                                    $"Adding ActivationsRow ActivationId={.ActivationId}, SystemId1={.SystemId1}, LicenseId={.LicenseId}", True, True)

                                                        End With
                                                        m_TempLicenseDB.Activations.AddActivationsRow(ActRow)
                                                    End If
                                                End If
                                                If ActRow Is Nothing Then
                                                    ' A machine with no existing row gets a new GUID, a
                                                    ' permanent expiration and the chosen license. Its
                                                    ' ActivationId is copied back to the machine below
                                                    ' so later saves find the row directly.
                                                    ActRow = m_TempLicenseDB.Activations.NewActivationsRow
                                                    With ActRow
                                                        .AlterDate = DateTime.UtcNow
                                                        .AlteredBy = cMELRADEX.MELRADEX_GetLogonId
                                                        .ActivationId = Guid.NewGuid
                                                        .ActivationDate = DateTime.UtcNow
                                                        .CreatedBy = .AlteredBy
                                                        .Expiration = DBDateZero
                                                        .Flags = ActMachine.Flags
                                                        .IsValid = True
                                                        .LicenseId = ActivationLicense.LicenseId
                                                        .Limit1 = 0
                                                        .Limit2 = 0
                                                        .Limit3 = 0
                                                        .ServerCount = ActMachine.ServerCount
                                                        .SystemId1 = MELRADEXLicense.SystemIdTypes.ComputerName
                                                        .SystemId2 = MELRADEXLicense.SystemIdTypes.SID
                                                        .SystemId3 = MELRADEXLicense.SystemIdTypes.None
                                                        .SystemId4 = MELRADEXLicense.SystemIdTypes.OSVersionString
                                                        .SystemId5 = MELRADEXLicense.SystemIdTypes.None
                                                        .SystemIdValue1 =
                                                            If(ActMachine.ComputerName, "")
                                                        .SystemIdValue2 =
                                                            If(ActMachine.SID.ToUpperInvariant, "")
                                                        .SystemIdValue3 = ""
                                                        .SystemIdValue4 =
                                                            If(ActMachine.NICMAC.ToUpperInvariant, "")
                                                        .SystemIdValue5 = ""
                                                        .WorkstationCount = ActMachine.WorkstationCount
                                                        If cMELRADEX.cMELRADEXLog.LogIsActive Then _
                                                            cMELRADEX.cMELRADEXLog.InsertMsg(
                                                                $"Adding ActivationsRow ActivationId={.ActivationId}, SystemId1={.SystemId1}, LicenseId={.LicenseId}", True, True)

                                                    End With
                                                    m_TempLicenseDB.Activations.AddActivationsRow(ActRow)
                                                End If
                                            End If
                                            ' Whichever row was found or created is overwritten
                                            ' from the machine, including seats, expiration, usage
                                            ' counters and identity slots. The in-memory machine
                                            ' is therefore the source of truth for temp
                                            ' activations.
                                            ActRow.Flags = .Flags
                                            .ActivationId = ActRow.ActivationId
                                            ActRow.ServerCount = .ServerCount
                                            ActRow.WorkstationCount = .WorkstationCount
                                            ActRow.Expiration = .Expiration
                                            ' The binding can move to another license when seat
                                            ' availability has changed since the activation was
                                            ' stored. The move is logged.
                                            If ActRow.LicenseId <> ActivationLicense.LicenseId Then
                                                If cMELRADEX.cMELRADEXLog.LogIsActive Then cMELRADEX.cMELRADEXLog.InsertMsg(
                                                        $"Product={cProductId}, ActivationId={ActRow.ActivationId}, changed LicenseId from {ActRow.LicenseId} to {ActivationLicense.LicenseId}", True, True)
                                                ActRow.LicenseId = ActivationLicense.LicenseId
                                            End If
                                            ActRow.Limit1 = .Limit1Current
                                            ActRow.Limit2 = .Limit2Current
                                            ActRow.Limit3 = .Limit3Current
                                            ActRow.AlterDate = DateTime.UtcNow
                                            ActRow.AlteredBy = cMELRADEX.MELRADEX_GetLogonId
                                            ActRow.SystemId1 = MELRADEXLicense.SystemIdTypes.ComputerName
                                            ActRow.SystemId2 = MELRADEXLicense.SystemIdTypes.SID
                                            ActRow.SystemId3 = MELRADEXLicense.SystemIdTypes.None
                                            ActRow.SystemId4 = MELRADEXLicense.SystemIdTypes.OSVersionString
                                            ActRow.SystemId5 = MELRADEXLicense.SystemIdTypes.None
                                            ActRow.SystemIdValue1 = .ComputerName
                                            ActRow.SystemIdValue2 = .SID.ToUpperInvariant
                                            ActRow.SystemIdValue3 = ""
                                            ActRow.SystemIdValue4 =
                                                If(ActMachine.NICMAC.ToUpperInvariant,
                                                   "")
                                            ActRow.SystemIdValue5 = ""
                                        End If
                                    End If
                                End If
                            End With
                        Next

                        ' Entries are removed only after the enumeration, because changing a
                        ' Dictionary while it is being enumerated throws.
                        For Each MachineKey As String In DeletedMachineKeys
                            Entry.Value.ActiveMachines.Remove(MachineKey)
                        Next

                    End If

                    '  Since we just update the license, it's clean until recalced
                    ls.UpdatePending = False
                End If

                '  Tally up the number of activated servers and workstations and 
                '   the number that still need to be created ("Need Activation").
                If Entry.Value.ActiveMachines IsNot Nothing Then
                    For Each ActMachine As MELRADEX_ActiveMachine In Entry.Value.ActiveMachines.Values
                        With ActMachine
                            ' Only machines that are licensed or flagged as needing activation,
                            ' and that hold at least one seat, are tallied.
                            If (.IsLicensed OrElse (.Flags And Activations_Flags.MachineActivationRequired) <> 0) _
                                    AndAlso (.ServerCount > 0 OrElse .WorkstationCount > 0) Then
                                If (.Flags And (Activations_Flags.ActivationRequest Or
                                                Activations_Flags.DeActivationRequest)) <> 0 Then
                                    Ret = True
                                End If
                                ' Licensed primary machines count as activated. Temp machines that
                                ' need activation and did not come from a trial count as needing
                                ' activation, using the same three-product exception for
                                ' server-license machines as ComputeUsageFromActivations.
                                If .FromPrimaryLicense Then
                                    If .IsLicensed Then
                                        NumActivated += 1
                                    End If
                                ElseIf .FromTempLicense Then
                                    If (.Flags And Activations_Flags.MachineActivationRequired) <> 0 AndAlso
                                                                 (.Flags And Activations_Flags.FromTrial) = 0 Then
                                        '  This is the number of computers needing activation
                                        '   who could have trouble with a temporary license.
                                        '   This count excludes trial lics and servers since they can now expire
                                        If (.Flags And Activations_Flags.FromServerLicense) = 0 OrElse
                                                cMELRADEX.MELRADEX_ProductId <> ProductIds.TimeSlipAdjustments AndAlso
                                                cMELRADEX.MELRADEX_ProductId <> ProductIds.SPFolderChangeDeletionHandler AndAlso
                                                cMELRADEX.MELRADEX_ProductId <> ProductIds.SPCountryList Then
                                            NumNeedActivation += 1
                                        End If
                                    End If
                                End If
                            End If
                        End With
                    Next
                End If
            Next

            ' Usage is recomputed for every product, including those that were not pending, so the
            ' Used counters match the machines as they stand after the save.
            For Each kvProductPair As KeyValuePair(Of ProductIds, MELRADEX_LicenseSummary) In m_LicenseSummaries
                Dim product As ProductIds = kvProductPair.Key
                ComputeUsageFromActivations(product)
                If cMELRADEX.cMELRADEXLog.LogIsActive Then _
                        cMELRADEX.cMELRADEXLog.InsertMsg($"LicenseSummary entry Key={kvProductPair.Key.ToString()}" & vbCrLf &
                                               kvProductPair.Value.ToString,
                                               True, True)
            Next
            ' HasChanges also catches edits made directly in the temp dataset. It is reset by the
            ' AcceptChanges inside TempLicenseXML.
            UnsavedChanges = UnsavedChanges OrElse m_TempLicenseDB.HasChanges
        Catch ex As Exception
            MELRADEX_AssertErrAttach(ex, "", "")
        Finally
            cMELRADEX.MELRADEXExit(ModProc)
        End Try

        Return Ret
    End Function

    ''' <summary>
    '''  Find temp license entries that have room for this ActMachine or use the expired primary license
    ''' </summary>
    ''' <param name="LicRows"></param>
    ''' <param name="ServerCount"></param>
    ''' <param name="WorkstationCount"></param>
    ''' <param name="ComputerName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function FindLicenseForTempActivation(LicRows As Generic.List(Of DBLicense.LicensesRow), ServerCount As Integer,
                                      WorkstationCount As Integer, ComputerName As String) _
                                      As DBLicense.LicensesRow

        ' Picks the license for a temp activation from LicRows, in the given order, usually oldest
        ' first. A license expired before today is remembered as a fallback and skipped, while one
        ' expiring today still counts. Seats used are summed from valid primary activations, then
        ' from valid, unexpired temp activations, and the first license with enough free seats
        ' wins. A server request is checked against server seats only, and otherwise workstation
        ' seats are checked. LicRows must not be empty, because the last fallback takes its first
        ' element.
        Dim ActivityLicense As DBLicense.LicensesRow = Nothing
        Dim ExpiredLicense As DBLicense.LicensesRow = Nothing
        For Each LicenseRow As DBLicense.LicensesRow In LicRows
            With LicenseRow
                If .Expiration <> DBDateZero AndAlso .Expiration < Today Then
                    If ExpiredLicense Is Nothing Then ExpiredLicense = LicenseRow
                    Continue For
                End If
                '  See if the license has any available limits
                Dim LicenseId As Guid = .LicenseId
                ' Compute the totals used by summing all the active server and workstation counts 
                '   tied to this license in the activation file
                Dim Activations = From a In m_PrimaryLicenseDB.Activations
                                  Where a.LicenseId = LicenseId AndAlso a.IsValid AndAlso
                                        a.ServerCount + a.WorkstationCount > 0
                                  Group By LicId = a.LicenseId Into NumServers = Sum(a.ServerCount),
                                         NumWrk = Sum(a.WorkstationCount)
                Dim NumServersUsed As Integer = 0
                Dim NumWrkUsed As Integer = 0
                ' The grouping is by a single LicenseId, so there is at most one group.
                If Activations.Count > 0 Then
                    NumServersUsed = Activations(0).NumServers
                    NumWrkUsed = Activations(0).NumWrk
                End If
                If ServerCount > 0 Then
                    ' Primary usage alone is enough to rule a license out, so the temp activation
                    ' query is skipped for it.
                    If (.ServerCount - NumServersUsed) < ServerCount Then Continue For
                ElseIf (.WorkstationCount - NumWrkUsed) < WorkstationCount Then
                    Continue For
                End If
                Dim ActivationsTemp = From a In m_TempLicenseDB.Activations
                                      Where a.LicenseId = LicenseId AndAlso a.IsValid AndAlso
                                            a.ServerCount + a.WorkstationCount > 0 AndAlso
                                            (a.Expiration = DBDateZero OrElse a.Expiration >= Today)
                                      Group By LicId = a.LicenseId Into NumServers = Sum(a.ServerCount),
                                          NumWrk = Sum(a.WorkstationCount)

                ' For example, a license with 5 workstations, 3 used by primary activations and 2
                ' by temp activations, has 0 free. A request for 1 workstation moves on to the
                ' next license.
                If ActivationsTemp.Count > 0 Then
                    NumServersUsed += ActivationsTemp(0).NumServers
                    NumWrkUsed += ActivationsTemp(0).NumWrk
                End If
                If ServerCount > 0 Then
                    If (.ServerCount - NumServersUsed) < ServerCount Then Continue For
                    ActivityLicense = LicenseRow
                    Exit For
                End If
                If (.WorkstationCount - NumWrkUsed) >= WorkstationCount Then
                    ActivityLicense = LicenseRow
                    Exit For
                End If

            End With
        Next
        ' When no license has room, the activation is still bound to the first expired license or
        ' else to the first license. The shortage is logged and not treated as an error.
        If ActivityLicense Is Nothing Then
            If ExpiredLicense IsNot Nothing Then
                ActivityLicense = ExpiredLicense
            Else
                ActivityLicense = LicRows(0)
            End If
            cMELRADEX.cMELRADEXLog.InsertMsg($"No license available to permit activating machine name '{ComputerName}'. ",
                              True, True)
        End If

        Return ActivityLicense

    End Function

    ''' <summary>
    ''' Send the temporary license to the license service for activation and load the returned license
    ''' </summary>
    ''' <param name="TempLicenseXML"></param>
    ''' <param name="Messages"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ActivateLicenses(ByVal TempLicenseXML As String, ByRef Messages As String) As Boolean

        ' Sends the given temp license to the license service as an ActivateLicenses request. When
        ' the returned result code is 0, it loads the signed reply as the new primary license and
        ' rebuilds the temp database from the same temp XML. Errors are not rethrown. They come
        ' back as False with a combined message in Messages.
        Dim Ret As Boolean

        Dim ModProc As Integer
        Try
            ModProc = cMELRADEX.MELRADEXEnter(ModuleName & ".ActivateLicenses", EnterExitTraceLevels.Detail)

            Messages = ""
            Dim RequestDB As DBLicense
            Dim sr As New System.IO.StringReader(TempLicenseXML)
            RequestDB = New DBLicense
            RequestDB.ReadXml(sr)

            ' The request's dates are aligned to this process's date sentinel before it is sent.
            If RequestDB.LicensePackages(0).IsDBDateZeroNull = True Then _
                RequestDB.LicensePackages(0).DBDateZero = DBDateZero
            Dim tsDifference As TimeSpan = RequestDB.LicensePackages(0).DBDateZero - DBDateZero
            If Math.Abs(tsDifference.TotalMinutes) > 1 Then
                AdjustTimeValues(tsDifference, RequestDB)
            End If

            sr.Dispose()
            sr = Nothing

            'Create request package
            RequestDB.LicenseRequest.Clear()
            ' The request table is replaced by a single ActivateLicenses row carrying the UI
            ' culture name and the logon id. The remaining fields are empty or zero.
            RequestDB.LicenseRequest.AddLicenseRequestRow(
                    LicenseRequestType.ActivateLicenses,
                    System.Threading.Thread.CurrentThread.CurrentUICulture.Name,
                    cMELRADEX.MELRADEX_GetLogonId,
                    "", "", "", 0, 0, "", DBDateZero)

            RequestDB.AcceptChanges()

            Dim ltemp As New MELRADEXLicense(cMELRADEX)
            Dim ResponseDB As DBLicense
            Dim SignedLicenseString As String = ""
            ResponseDB = ExecuteServiceRequest(RequestDB, SignedLicenseString)

            ' A Nothing response is turned into message 4179. ExecuteServiceRequest itself throws
            ' on transport or signature failures.
            If ResponseDB Is Nothing Then Throw New ApplicationException(MELRADEX_Msg(4179))
            Ret = (ResponseDB.LicenseRequest(0).ResultCode = 0)
            Messages = ResponseDB.LicenseRequest(0).ResultMessage

            If Ret = True Then
                '  Construct the primary and temporary license databases from the response db
                LoadLicenseString(SignedLicenseString, False)
                CreateTempLicenseDB(TempLicenseXML)
            End If

        Catch ex As Exception
            MELRADEX_AssertErrAttach(ex, "", "")
            Ret = False
            ' The error text combines message 4180, the base object's error description, the stack
            ' trace and any service message already received.
            Messages = MELRADEX_Msg(4180) & vbCrLf & cMELRADEX.MELRADEXErr_Description & vbCrLf & "Source=" & ex.StackTrace & vbCrLf & Messages
        Finally
            cMELRADEX.MELRADEXExit(ModProc)
        End Try

        Return Ret

    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Passing False runs the full cleanup. Summaries and both license datasets are released,
        ' and the instance should not be used afterwards.
        Dispose(False)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' With FromFinalize True nothing is released. Only the trace entry and exit are written.
    ''' </summary>
    Protected Overridable Sub Dispose(FromFinalize As Boolean)
        Dim ModProc As Integer
        Try
            ModProc = cMELRADEX.MELRADEXEnter(ModuleName & ".Dispose FromFinalize=" & CStr(FromFinalize), EnterExitTraceLevels.Detail)
            If FromFinalize = False Then
                If m_LicenseSummaries IsNot Nothing Then
                    m_LicenseSummaries.Clear()
                    m_LicenseSummaries = Nothing
                End If
                If m_PrimaryLicenseDB IsNot Nothing Then
                    m_PrimaryLicenseDB.Dispose()
                    m_PrimaryLicenseDB = Nothing
                End If
                If m_TempLicenseDB IsNot Nothing Then
                    m_TempLicenseDB.Dispose()
                    m_TempLicenseDB = Nothing
                End If
            End If
        Catch ex As Exception
            ' Cleanup errors are logged but not rethrown.
            MELRADEX_AssertErrAttach(ex, "", "")
        Finally
            cMELRADEX.MELRADEXExit(ModProc)
        End Try
    End Sub

    '**************************************************************************
    '  License Object DB tables addressing functions
    '**************************************************************************

    ''' <summary>
    ''' Find an activation in the licenses table that matches the current product and active machine info
    ''' </summary>
    ''' <param name="ProductIntId"></param>
    ''' <param name="ActMachine"></param>
    ''' <param name="LookupActivationsTable"></param>
    ''' <param name="LookupLicensesTable"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FindActivationsRow(ByVal ProductIntId As ProductIds, ByVal ActMachine As MELRADEX_ActiveMachine,
                                       ByVal LookupActivationsTable As DBLicense.ActivationsDataTable, ByVal LookupLicensesTable As DBLicense.LicensesDataTable) As DBLicense.ActivationsRow

        ' Finds the activation row for a machine by upper-cased computer name only. Rows count
        ' only when they are not deleted and belong to a valid, non-trial license of the given
        ' product that has no expiration or expires today or later. NICMAC and SID play no part in
        ' matching. The first matching row in table order is returned, or Nothing when none
        ' matches.
        Dim Ret As DBLicense.ActivationsRow
        Dim ModProc As Integer
        Try
            ModProc = cMELRADEX.MELRADEXEnter(ModuleName & ".FindActivationsRow", EnterExitTraceLevels.Detail)

            For Each ActRow As DBLicense.ActivationsRow In LookupActivationsTable.Rows
                With ActRow
                    If .RowState <> DataRowState.Deleted Then
                        ' The license lookup uses the table passed in, so callers pair primary
                        ' activations with primary licenses and temp activations with temp
                        ' licenses.
                        Dim LicRow As DBLicense.LicensesRow = LookupLicensesTable.FindByLicenseId(ActRow.LicenseId)
                        '  Ignore possible temp activations kept in the primary license file
                        If LicRow.IsValid AndAlso
                            (LicRow.Expiration = DBDateZero OrElse LicRow.Expiration >= Today) Then
                            If Not (LicRow.IsTrial = True) Then
                                If LicRow.ProductIntId = CInt(ProductIntId) Then
                                    Dim ActMachineTemp As New MELRADEX_ActiveMachine
                                    With ActRow
                                        SystemIdValueFromRow(ActMachineTemp,
                                                             CType(.SystemId1, SystemIdTypes), .SystemIdValue1)
                                        SystemIdValueFromRow(ActMachineTemp,
                                                             CType(.SystemId2, SystemIdTypes), .SystemIdValue2)
                                        SystemIdValueFromRow(ActMachineTemp,
                                                             CType(.SystemId3, SystemIdTypes), .SystemIdValue3)
                                        SystemIdValueFromRow(ActMachineTemp,
                                                             CType(.SystemId4, SystemIdTypes), .SystemIdValue4)
                                        SystemIdValueFromRow(ActMachineTemp,
                                                             CType(.SystemId5, SystemIdTypes), .SystemIdValue5)
                                    End With
                                    If (ActMachineTemp.ComputerName.ToUpperInvariant = ActMachine.ComputerName.ToUpperInvariant) Then
                                        Ret = ActRow
                                        ' Exit Try skips the Ret = Nothing assignment below, and
                                        ' Finally still writes the trace exit.
                                        Exit Try
                                    End If
                                End If
                            End If
                        End If
                    End If
                End With
            Next
            Ret = Nothing

        Catch ex As Exception
            MELRADEX_AssertErrAttach(ex, "", "")
            Throw
        Finally
            cMELRADEX.MELRADEXExit(ModProc)
        End Try

        Return Ret

    End Function

    Public Function FindActivationsRow(
                        ByVal ProductIntId As ProductIds,
                        ByVal MatchActivationsRow As DBLicense.ActivationsRow,
                        ByVal LookupActivationsTable As DBLicense.ActivationsDataTable,
                        ByVal LookupLicensesTable As DBLicense.LicensesDataTable
                                    ) As DBLicense.ActivationsRow

        Dim Ret As DBLicense.ActivationsRow
        Dim ModProc As Integer
        Try
            ModProc = cMELRADEX.MELRADEXEnter(ModuleName & ".FindActivationsRow", EnterExitTraceLevels.Detail)

            ' The match criteria are taken from the given row using the same slot decoding as the
            ' load path, then the search is delegated.
            Dim ActMachine As New MELRADEX_ActiveMachine
            With MatchActivationsRow
                SystemIdValueFromRow(ActMachine, CType(.SystemId1, SystemIdTypes), .SystemIdValue1)
                SystemIdValueFromRow(ActMachine, CType(.SystemId2, SystemIdTypes), .SystemIdValue2)
                SystemIdValueFromRow(ActMachine, CType(.SystemId3, SystemIdTypes), .SystemIdValue3)
                SystemIdValueFromRow(ActMachine, CType(.SystemId4, SystemIdTypes), .SystemIdValue4)
                SystemIdValueFromRow(ActMachine, CType(.SystemId5, SystemIdTypes), .SystemIdValue5)
            End With
            '  Match the machine described by the row against the lookup tables

            Ret = FindActivationsRow(ProductIntId, ActMachine, LookupActivationsTable, LookupLicensesTable)

        Catch ex As Exception
            MELRADEX_AssertErrAttach(ex, "", "")
            Throw
        Finally
            cMELRADEX.MELRADEXExit(ModProc)
        End Try

        Return Ret

    End Function

    ''' <summary>
    ''' Format the license summary as text.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FormatLicenseSummary(ByVal LicenseDB As DBLicense, ByVal ProductsTable As DBLicense.ProductsDataTable, ByVal IncludeActivations As Boolean) As String

        ' Builds a readable license report. Valid licenses are sorted by product and alteration
        ' date and formatted in two passes, the primary product first and then all other products.
        ' The earliest upcoming expiration seen in either pass is appended at the end.
        Dim Ret As String
        Dim Msg As New System.Text.StringBuilder(4096)
        Dim ModProc As Integer
        Try
            ModProc = cMELRADEX.MELRADEXEnter(ModuleName & ".FormatLicenseSummary", EnterExitTraceLevels.Detail)

            ' The sort on ProductIntId keeps each product's rows together, which FormatLicenses
            ' relies on to group them.
            Dim ValidLicsToFormat As DBLicense.LicensesRow() = CType(LicenseDB.Licenses.Select("IsValid=1", "ProductIntId, AlterDate"), DBLicense.LicensesRow())
            Dim NextExpiration As DateTime = DBDateZero

            ' NextExpiration is ByRef, so both passes share it and the final line reports the
            ' earlier of the two.
            FormatLicenses(ValidLicsToFormat, LicenseDB, ProductsTable, Msg, True, NextExpiration, IncludeActivations)

            'Do them again but this time only the secondary entries
            FormatLicenses(ValidLicsToFormat, LicenseDB, ProductsTable, Msg, False, NextExpiration, IncludeActivations)

            If NextExpiration <> DBDateZero Then
                Msg.Append(vbCrLf)
                Msg.AppendLine(String.Format("Your next license expiration date is {0:yyyy-MM-dd}. ", NextExpiration))
            End If

        Catch ex As Exception
            MELRADEX_AssertErrAttach(ex, "", "")
            Throw
        Finally
            ' The text is taken in Finally, but an exception still propagates, so callers only see
            ' it on success.
            Ret = Msg.ToString
            cMELRADEX.MELRADEXExit(ModProc)
        End Try

        Return Ret
    End Function

    Private Sub FormatLicenses(ByVal LicenseRows As DBLicense.LicensesRow(), ByVal LicenseDB As DBLicense,
        ByVal ProductsTable As DBLicense.ProductsDataTable, ByVal Msg As System.Text.StringBuilder, ByVal ForPrimaryLicense As Boolean, ByRef NextExpiration As DateTime, ByVal IncludeActivations As Boolean)

        'Loop through, using product as group key
        Dim LastProductId As Guid = Guid.Empty
        ' Rows are grouped by consecutive ProductId. A change of product flushes the previous
        ' group through GenerateSummaryLines, and a final call flushes the last group.
        Dim Licenses As New Generic.List(Of DBLicense.LicensesRow)
        Dim Activations As New Generic.List(Of DBLicense.ActivationsRow)

        For Each lrecord As DBLicense.LicensesRow In LicenseRows
            With lrecord
                If .RowState <> DataRowState.Deleted AndAlso .IsValid Then
                    '  Only the primary product when formatting the primary license
                    If Not ForPrimaryLicense AndAlso .ProductId = LicenseDB.LicenseGroups(0).PrimaryProductId Then _
                        Continue For
                    '  Only the other products when formatting the secondary entries
                    If ForPrimaryLicense AndAlso .ProductId <> LicenseDB.LicenseGroups(0).PrimaryProductId Then _
                        Continue For
                    ' The first flush runs with an empty list, and GenerateSummaryLines returns at
                    ' once when its list is empty.
                    If .ProductId <> LastProductId Then
                        GenerateSummaryLines(Msg, Licenses, Activations, ProductsTable, IncludeActivations, LicenseDB)
                        Licenses.Clear()
                        Activations.Clear()
                        LastProductId = .ProductId
                    End If

                    '  Potential next license expiration date
                    If (NextExpiration = DBDateZero OrElse .Expiration < NextExpiration) AndAlso .Expiration >= DateTime.UtcNow Then
                        NextExpiration = .Expiration
                    End If

                    '  Add to list of licenses of this product
                    Licenses.Add(lrecord)
                End If
            End With
        Next

        'Last time any pending Product Summary...
        GenerateSummaryLines(Msg, Licenses, Activations, ProductsTable, IncludeActivations, LicenseDB)

    End Sub

    Private Sub GenerateSummaryLines(ByVal Msg As System.Text.StringBuilder, ByVal LicensesForProduct As Generic.List(Of DBLicense.LicensesRow), ByVal ActivatedMachines As Generic.List(Of DBLicense.ActivationsRow), ByVal ProductsTable As DBLicense.ProductsDataTable, ByVal IncludeActivations As Boolean, LicenseDB As DBLicense)

        ' Writes one product's section. It adds a header, the active seat totals, trial totals,
        ' one line per dated unexpired license, and a notice when any license requires activation.
        ' When asked and the product requires activation, it also lists the product's activation
        ' rows with used seat counts.
        If LicensesForProduct.Count = 0 Then Exit Sub
        Dim CurDate As DateTime = DateTime.UtcNow
        Dim ProductsRow As DBLicense.ProductsRow = ProductsTable.FindByProductId(LicensesForProduct(0).ProductId)

        If Msg.Length > 0 Then Msg.Append(vbCrLf)
        Msg.AppendLine(
                String.Format(MELRADEX_Msg(4832), ProductsRow.ProductFullName) & vbTab)

        ' Totals include only licenses with no expiration or one from now on, in UTC.
        Dim ServerTot As Integer =
                (From s In LicensesForProduct
                 Where s.Expiration = DateZero OrElse s.Expiration >= CurDate
                 Select s.ServerCount).Sum
        Dim WorkstationTot As Integer =
                (From s In LicensesForProduct
                 Where s.Expiration = DateZero OrElse s.Expiration >= CurDate
                 Select s.WorkstationCount).Sum

        ' The message is picked by which totals are non-zero. When both are zero the workstation
        ' wording is used with a count of 0.
        If ServerTot > 0 AndAlso WorkstationTot > 0 Then
            Msg.AppendLine(String.Format(MELRADEX_Msg(4829), ProductsRow.ProductFullName, ServerTot, WorkstationTot) & vbTab)
        ElseIf ServerTot > 0 Then
            Msg.AppendLine(String.Format(MELRADEX_Msg(4830), ProductsRow.ProductFullName, ServerTot) & vbTab)
        Else
            Msg.AppendLine(String.Format(MELRADEX_Msg(4831), ProductsRow.ProductFullName, WorkstationTot) & vbTab)
        End If
        Dim TrialServerTot As Integer =
                (From s In LicensesForProduct
                 Where s.IsTrial AndAlso (s.Expiration = DateZero OrElse s.Expiration >= CurDate)
                 Select s.ServerCount).Sum
        Dim TrialWorkstationTot As Integer =
                    (From s In LicensesForProduct
                     Where s.IsTrial AndAlso (s.Expiration = DateZero OrElse s.Expiration >= CurDate)
                     Select s.WorkstationCount).Sum

        If TrialServerTot > 0 AndAlso TrialWorkstationTot > 0 Then
            Msg.AppendLine(String.Format(MELRADEX_Msg(6877), TrialServerTot, TrialWorkstationTot) & vbTab)
        ElseIf TrialServerTot > 0 Then
            Msg.AppendLine(String.Format(MELRADEX_Msg(6878), TrialServerTot) & vbTab)
        ElseIf TrialWorkstationTot > 0 Then
            Msg.AppendLine(String.Format(MELRADEX_Msg(6879), TrialWorkstationTot) & vbTab)
        End If

        For Each LicRow As DBLicense.LicensesRow In LicensesForProduct
            With LicRow
                If .Expiration <> DBDateZero AndAlso .Expiration >= CurDate Then
                    Msg.AppendFormat("A license expires on {0:yyyy-MM-dd} for {1:n0} servers and {2:n0} workstations. ", .Expiration, .ServerCount, .WorkstationCount)
                    '  Trial license text ending
                    If .IsTrial AndAlso .TempLicenseDays > 0 Then
                        Msg.AppendFormat(MELRADEX_Msg(6881), .TempLicenseDays)
                    End If
                    Msg.Append(ControlChars.Tab)
                    Msg.Append(Environment.NewLine)
                End If
            End With
        Next

        '  Advise when activation is required
        If (From L In LicensesForProduct
            Where L.ActivationRequired
            Select True).FirstOrDefault Then
            Msg.AppendLine(MELRADEX_Msg(4838))
        End If

        '  If IncludeActivations is set and the product requires activation, list all activated machines
        '   for the customer to review.
        If IncludeActivations AndAlso ProductsRow.ActivationRequired Then
            '  Form a sublist containing only activations attached to the licenses of this product
            Dim LicenseIds As List(Of Guid) = (From l In LicensesForProduct
                                               Select l.LicenseId).ToList
            ' Activations are read from the whole dataset by license id, since the Activations
            ' list passed in is not filled by FormatLicenses.
            Dim ActivatedMachinesForLicense = From a In LicenseDB.Activations
                                              Where a.RowState <> DataRowState.Deleted AndAlso
                                                    LicenseIds.Contains(a.LicenseId)
                                              Select a
            Dim ActMachList As List(Of DBLicense.ActivationsRow) = ActivatedMachinesForLicense.ToList

            ' Seats in use count valid activations only. Invalid rows are still listed below as
            ' deactivated, with their alteration date.
            Dim NumServers As Integer = (From a In ActMachList
                                         Where a.IsValid
                                         Select CInt(a.ServerCount)).Sum
            Dim NumWorkstations As Integer = (From a In ActMachList
                                              Where a.IsValid
                                              Select CInt(a.WorkstationCount)).Sum

            If ServerTot > 0 AndAlso WorkstationTot > 0 Then
                Msg.AppendLine(String.Format(MELRADEX_Msg(6882), NumServers, ServerTot, NumWorkstations, WorkstationTot, ProductsRow.ProductFullName) & vbTab)
            ElseIf ServerTot > 0 Then
                Msg.AppendLine(String.Format(MELRADEX_Msg(6883), NumServers, ServerTot, ProductsRow.ProductFullName) & vbTab)
            Else
                Msg.AppendLine(String.Format(MELRADEX_Msg(6884), NumWorkstations, WorkstationTot, ProductsRow.ProductFullName) & vbTab)
            End If

            For Each ActMach As DBLicense.ActivationsRow In ActMachList
                If ActMach.IsValid Then
                    Msg.AppendFormat("                '{0}' was activated on {1:yyyy-MM-dd}", ActMach.SystemIdValue1, ActMach.ActivationDate)
                Else
                    Msg.AppendFormat("                Deactivated '{0}' on {1:yyyy-MM-dd}", ActMach.SystemIdValue1, ActMach.AlterDate)
                End If
                Msg.Append(ControlChars.Tab)
                Msg.Append(vbCrLf)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Loads the primary license from the shared data folder, or from the trial file in the
    ''' application folder when the primary is missing or empty. Then it loads the temp license
    ''' file, falling back to the audit file, or rebuilds the temp database from the primary when
    ''' neither exists. Finally it always re-signs the temp database and rewrites both the temp file
    ''' and the hidden audit file. Paths are joined by plain concatenation, so the folder values
    ''' must end with a separator.
    ''' </summary>
    Public Sub LoadLicenses(ByVal LicFileName As String, ByVal TempLicFileName As String, ByVal TrialFileName As String, ByVal AuditFilePath As String)

        Dim ModProc As Integer
        Try
            ModProc = cMELRADEX.MELRADEXEnter(ModuleName & ".LoadLicenses", EnterExitTraceLevels.Detail)

            '  Load the primary licence from the file
            Dim LicFilePath As String = cMELRADEX.SharedDataFolderForProductVersion
            Dim LicString As String = ""

            If cMELRADEX.cMELRADEXLog.LogIsActive Then cMELRADEX.cMELRADEXLog.InsertMsg($"LicFilePath={LicFilePath & LicFileName}",
                                                                          True, True)
            If IO.File.Exists(LicFilePath & LicFileName) Then
                LicString = IO.File.ReadAllText(LicFilePath & LicFileName)
                ' ReadAllText honours byte order marks. A file that still does not start with an
                ' XML declaration is read again as UTF-16, which covers UTF-16 files saved without
                ' a mark.
                If Not LicString.StartsWith("<?") Then _
                        LicString = IO.File.ReadAllText(LicFilePath & LicFileName, New UnicodeEncoding)
            End If

            If Len(LicString) = 0 Then
                '  Maybe we are running in a trial mode
                If cMELRADEX.cMELRADEXLog.LogIsActive Then cMELRADEX.cMELRADEXLog.InsertMsg($"TrialPath={AppPath & TrialFileName}",
                                                                              True, True)
                If IO.File.Exists(AppPath & TrialFileName) = False Then
                    If cMELRADEX.cMELRADEXLog.LogIsActive Then cMELRADEX.cMELRADEXLog.InsertMsg($"{AppPath & TrialFileName} was not found. ",
                                                                               True, True)
                Else
                    LicString = IO.File.ReadAllText(AppPath & TrialFileName)
                    If Not LicString.StartsWith("<?") Then _
                           LicString = IO.File.ReadAllText(AppPath & TrialFileName, New UnicodeEncoding)
                End If
            End If

            ' The primary is loaded even when no file was found. Parsing an empty string then
            ' fails and the exception propagates to the caller.
            LoadLicenseString(LicString, False)

            '  Load the Temporary licence from the file
            '     This license does not exist until licensing is used.  See SaveLicenseChangesToFile
            '  If an audit file is supplied then it is loaded
            '    But only if the temp file is not available to be loaded
            Dim TempLicString As String = ""

            If cMELRADEX.cMELRADEXLog.LogIsActive Then cMELRADEX.cMELRADEXLog.InsertMsg($"TempLicFilePath={LicFilePath & TempLicFileName}",
                                                                          True, True)

            If IO.File.Exists(LicFilePath & TempLicFileName) Then
                TempLicString = IO.File.ReadAllText(LicFilePath & TempLicFileName)
                If Not TempLicString.StartsWith("<?") Then _
                        TempLicString = IO.File.ReadAllText(LicFilePath & TempLicFileName, New UnicodeEncoding)
            End If

            ' The audit file is only a fallback when the temp file is missing or empty. It holds
            ' the same signed text as the temp file.
            If (Len(TempLicString) = 0) AndAlso (IO.File.Exists(AuditFilePath) = True) Then
                'Read the contents of the activity audit file into the
                ' temporary license
                TempLicString = IO.File.ReadAllText(AuditFilePath)

                If Not TempLicString.StartsWith("<?") Then _
                        TempLicString = IO.File.ReadAllText(AuditFilePath, New UnicodeEncoding)
                If cMELRADEX.cMELRADEXLog.LogIsActive Then cMELRADEX.cMELRADEXLog.InsertMsg("Loaded audit file.", True, True)

            End If

            ' An empty temp string makes CreateTempLicenseDB produce a clean copy of the primary.
            ' Otherwise the temp text is loaded through LoadLicenseString.
            If Len(TempLicString) = 0 Then
                CreateTempLicenseDB(TempLicString)
            Else
                LoadLicenseString(TempLicString, True)
            End If
            TempLicString = TempLicenseXML()
            '  Commit the temp license to storage and to the hidden audit file
            If IO.Directory.Exists(LicFilePath) = False Then IO.Directory.CreateDirectory(LicFilePath)
            ' Existing files are deleted before writing. The audit file is marked Hidden and
            ' System, and overwriting a hidden file with WriteAllText fails. Text is written as
            ' UTF-8 with a byte order mark.
            If IO.File.Exists(LicFilePath & TempLicFileName) Then IO.File.Delete(LicFilePath & TempLicFileName)
            IO.File.WriteAllText(LicFilePath & TempLicFileName, TempLicString, New UTF8Encoding(True, True))
            If IO.File.Exists(AuditFilePath) = True Then IO.File.Delete(AuditFilePath)
            IO.File.WriteAllText(AuditFilePath, TempLicString, New UTF8Encoding(True, True))
            IO.File.SetAttributes(AuditFilePath,
                                  IO.FileAttributes.Hidden Or IO.FileAttributes.System)

        Catch ex As Exception
            MELRADEX_AssertErrAttach(ex, "", "")
            Throw
        Finally
            cMELRADEX.MELRADEXExit(ModProc)
        End Try

    End Sub

    ''' <summary>
    ''' Save license changes, if any, to files
    ''' </summary>
    ''' <param name="LicFileName"></param>
    ''' <param name="TempLicFileName"></param>
    ''' <param name="ForceWrite">When set, forces re-write of all files regardless</param>
    ''' <returns>True if any activation requests are pending</returns>
    ''' <remarks></remarks>
    Public Function SaveLicenseChangesToFile(
        ByVal LicFileName As String,
        ByVal TempLicFileName As String,
        ByVal AuditFilePath As String,
        Optional ByRef NumActivated As Integer = 0,
        Optional ByRef NumNeedActivation As Integer = 0,
        Optional ByVal ForceWrite As Boolean = False,
        Optional ByVal RefreshLicenses As Boolean = True
                ) As Boolean
        ' Writes the license files only when a summary is pending or ForceWrite is set. It calls
        ' SaveLicenseChanges, then writes the unchanged primary text and the re-signed temp
        ' license to the temp file and the hidden audit file. Its result is SaveLicenseChanges'
        ' return value, so it is True when activation requests are pending. The summaries must
        ' exist, because they are iterated without a null check.
        Dim Ret As Boolean = False

        Dim ModProc As Integer
        Try
            ModProc = cMELRADEX.MELRADEXEnter(ModuleName & ".SaveLicenseChangesToFile", EnterExitTraceLevels.Detail)

            Dim UnsavedChanges As Boolean
            For Each kvProductPair As KeyValuePair(Of ProductIds, MELRADEX_LicenseSummary) In LicenseSummaries
                If kvProductPair.Value.UpdatePending Then
                    UnsavedChanges = True
                    Exit For
                End If
            Next
            ' With no pending summary and no forced write, the method returns False without
            ' touching the datasets or files.
            If (UnsavedChanges = False) AndAlso (ForceWrite = False) Then Exit Try

            Ret = SaveLicenseChanges(UnsavedChanges, NumActivated, NumNeedActivation)

            '  Save the changes if any
            If UnsavedChanges OrElse ForceWrite Then
                Dim LicFilePath As String = cMELRADEX.SharedDataFolderForProductVersion
                If IO.Directory.Exists(LicFilePath) = False Then IO.Directory.CreateDirectory(LicFilePath)
                If IO.File.Exists(LicFilePath & LicFileName) Then IO.File.Delete(LicFilePath & LicFileName)
                ' We always save the primary file
                IO.File.WriteAllText(LicFilePath & LicFileName, PrimaryLicenseXML(), New UTF8Encoding(True, True))
                If cMELRADEX.cMELRADEXLog.LogIsActive Then cMELRADEX.cMELRADEXLog.InsertMsg($"Saved: {LicFilePath & LicFileName}", True, True)

                ' We save the modified license file in LicFilePath
                '  It is also saved hidden in AuditFilePath
                Dim LicenseString As String = TempLicenseXML()
                If IO.File.Exists(LicFilePath & TempLicFileName) = True Then IO.File.Delete(LicFilePath & TempLicFileName)
                IO.File.WriteAllText(LicFilePath & TempLicFileName, LicenseString, New UTF8Encoding(True, True))
                If cMELRADEX.cMELRADEXLog.LogIsActive Then _
                    cMELRADEX.cMELRADEXLog.InsertMsg($"Saved: {LicFilePath & TempLicFileName}", True, True)
                If IO.File.Exists(AuditFilePath) = True Then IO.File.Delete(AuditFilePath)
                IO.File.WriteAllText(AuditFilePath, LicenseString, New UTF8Encoding(True, True))
                IO.File.SetAttributes(AuditFilePath, IO.FileAttributes.Hidden Or IO.FileAttributes.System)

            End If

        Catch ex As Exception
            MELRADEX_AssertErrAttach(ex, "", "")
            Throw
        Finally
            cMELRADEX.MELRADEXExit(ModProc)
        End Try

        Return Ret

    End Function

    ''' <summary>
    ''' Uses the current license setup
    ''' </summary>
    ''' <param name="AsServer"></param>
    ''' <remarks></remarks>
    Public Sub UseLicense(ByVal AsServer As Boolean)

        ' Claims a seat for the local computer in the running product's summary. It expires
        ' machines whose activation date has passed and recounts used seats. It finds or creates
        ' the local machine entry and decides whether activation is required and when the entry
        ' expires. Then it marks the machine licensed when used seats do not exceed the licensed
        ' count. New or changed machines set UpdatePending so the next save writes them.
        Dim ModProc As Integer
        Try
            ModProc = cMELRADEX.MELRADEXEnter(ModuleName & ".UseLicense", EnterExitTraceLevels.Detail)

            Dim ls As MELRADEX_LicenseSummary = LicenseSummary(cMELRADEX.MELRADEX_ProductId)
            Dim CurDate As DateTime = Today
            ls.UsedServers = 0
            ls.UsedWrksta = 0
            ls.UsedUndetermined = 0

            '  Ensure the license is expired at the appropriate time:
            If ls.ActiveMachines Is Nothing Then _
                    ls.ActiveMachines = New Generic.Dictionary(Of String, MELRADEX_ActiveMachine)(16, StringComparer.OrdinalIgnoreCase)

            For Each cAM As MELRADEX_ActiveMachine In ls.ActiveMachines.Values
                ' A machine with a set expiration on or before today loses its licensed state
                ' before counting.
                If (cAM.Expiration <> DBDateZero) AndAlso cAM.Expiration <= CurDate Then
                    cAM.IsLicensed = False
                End If

                ' Primary machines count only while licensed, but every temp machine counts
                ' whether licensed or not.
                If cAM.FromPrimaryLicense AndAlso cAM.IsLicensed Then
                    '  Count the primary licensed servers and workstations in use
                    ls.UsedServers += cAM.ServerCount
                    ls.UsedWrksta += cAM.WorkstationCount
                End If
            Next

            For Each cAM As MELRADEX_ActiveMachine In ls.ActiveMachines.Values
                '  Count the machines of the temp license in use
                If cAM.FromTempLicense Then
                    ls.UsedServers += cAM.ServerCount
                    ls.UsedWrksta += cAM.WorkstationCount
                End If
            Next

            '  I should "activate" my own computer on startup.
            '   This adds my name to the list of permitted machines and gets
            '   me a seat if there is room for more.
            Dim actmach As MELRADEX_ActiveMachine = ls.FindActiveMachine("", "", MachineName.LocalMachine.ComputerName)
            Dim MakeTempLicEntry As Boolean = False
            ' A first run on this computer adds an entry with a new GUID, no expiration and one
            ' seat of the requested kind. It is marked pending so the next save gives it an
            ' activation row.
            If actmach Is Nothing Then
                actmach = New MELRADEX_ActiveMachine
                With actmach
                    .ActivationId = Guid.NewGuid
                    .ComputerName = MachineName.LocalMachine.ComputerName
                    .Expiration = DateTime.SpecifyKind(DBDateZero, DateTimeKind.Unspecified)
                    .Flags = Activations_Flags.None
                    .FromTempLicense = False
                    .FromPrimaryLicense = False
                    .SID = ""
                    .NICMAC = ""
                    If AsServer Then
                        .ServerCount = 1
                    Else
                        .WorkstationCount = 1
                    End If
                End With
                ls.ActiveMachines.Add(actmach.Key, actmach)

                '  Temp license file gets created when the first user activation occurs
                MakeTempLicEntry = True
                '  Flag the new active machine for updating to the db
                ls.UpdatePending = True
            End If
            '  We always expire entries from the primary license
            If actmach.FromPrimaryLicense AndAlso Not (actmach.IsLicensed) Then
                actmach.FromPrimaryLicense = False
                actmach.FromTempLicense = True
            End If
            ' Licensing is decided from scratch below. An early Exit Try leaves the machine
            ' unlicensed.
            actmach.IsLicensed = False
            ' Activation is required when the product requires it, the machine is not a primary
            ' activation, and optional activations are not allowed. A machine from a trial is
            ' exempt.
            Dim ActivationRequired As Boolean = (ls.ActivationRequired AndAlso Not actmach.FromPrimaryLicense) AndAlso
                ((ls.LicOptions And LicenseOptions.OptionalActivations) = 0)

            '  It does not need an activation if it is a trial.  A client always adds itself on startup
            If (actmach.Flags And Activations_Flags.FromTrial) <> 0 Then _
                ActivationRequired = False

            If ActivationRequired Then
                '  This assumes that the machine has never been activated by a temp license.
                actmach.Flags = actmach.Flags Or Activations_Flags.MachineActivationRequired
                '  Temp license gets created the first time the machine is activated
                actmach.FromTempLicense = True
                ls.UpdatePending = True

                ' A machine needing activation with no expiration gets TempActivationDays from
                ' today, or 10 days when the product gives none.
                If actmach.Expiration = DBDateZero Then
                    If ls.TempActivationDays > 0 Then
                        actmach.Expiration = DateTime.SpecifyKind(CurDate.AddDays(ls.TempActivationDays), DateTimeKind.Unspecified)
                    Else
                        actmach.Expiration = DateTime.SpecifyKind(CurDate.AddDays(10), DateTimeKind.Unspecified)
                    End If
                End If
            ElseIf MakeTempLicEntry AndAlso ProductsAllowingActivation.Contains(cMELRADEX.MELRADEX_ProductId) Then

                '  Temp license gets created the first time the machine is activated
                actmach.FromTempLicense = True
                ls.UpdatePending = True
            End If

            '  Adjust the active machine's expiration if the overall license expires sooner
            If (ls.Expiration <> DBDateZero) AndAlso (ls.Expiration < actmach.Expiration) Then
                actmach.Expiration = DateTime.SpecifyKind(ls.Expiration, DateTimeKind.Unspecified)
                ls.UpdatePending = True
            End If

            If ActivationRequired Then
                ' AndAlso binds tighter than OrElse. The method stops when no temporary activation
                ' period is allowed for a non-primary machine, or when the machine's activation
                ' has already expired.
                If ((ls.TempActivationDays = 0) AndAlso Not (actmach.FromPrimaryLicense)) OrElse
                (actmach.Expiration <> DBDateZero) AndAlso (actmach.Expiration <= CurDate) Then Exit Try
            Else
                '  If the license has expired, then don't do any activation for this product
                If (ls.Expiration <> DBDateZero) AndAlso (DateTime.UtcNow >= ls.Expiration) Then Exit Try
            End If

            '  See if the license has units to check the machine out
            If AsServer Then
                '  If this is a server then only check out a server seat if there are available servers left
                If ls.UsedServers <= ls.Servers Then
                    actmach.IsLicensed = True
                    If actmach.FromTempLicense = False Then ls.UsedServers += actmach.ServerCount
                End If
            Else
                If ls.UsedWrksta <= ls.Workstations Then
                    actmach.IsLicensed = True
                    If actmach.FromTempLicense = False Then ls.UsedWrksta += actmach.WorkstationCount
                End If
            End If

            If cMELRADEX.cMELRADEXLog.LogIsActive Then _
                cMELRADEX.cMELRADEXLog.InsertMsg(ls.ToString(), True, True)

        Catch ex As Exception
            MELRADEX_AssertErrAttach(ex, "", "")
            Throw
        Finally
            cMELRADEX.MELRADEXExit(ModProc)
        End Try

    End Sub

    Private Function ConnectToLicenseService() As MELRADEXLicServ.MELRADEXLicenseServiceSoapClient

        ' Tries each service address in order. It builds a client for that address, applies
        ' default credentials and proxy, and probes ServiceVersion. The first address that answers
        ' is kept. When every address fails the error is raised through the base object. The
        ' service version must be 1. The caller owns the returned client and disposes it.
        Dim LicServ As MELRADEXLicServ.MELRADEXLicenseServiceSoapClient = Nothing
        Dim LicServEnvironmentUrl As String() = {"https://licserv.example/",
                                              "http://licserv.example/"}

        ' Try each service address until one answers
        Dim NdxUrlCnt As Integer
        For NdxUrlCnt = 0 To LicServEnvironmentUrl.Length - 1
            Try
                LicServ = New MELRADEXLicServ.MELRADEXLicenseServiceSoapClient(MELRADEXLicServ.MELRADEXLicenseServiceSoapClient.EndpointConfiguration.MELRADEXLicenseServiceSoap, LicServEnvironmentUrl(NdxUrlCnt) & "MELRADEXLicenseService.asmx")
                ' A plain http address needs security mode None, because a binding that asks for
                ' transport security rejects a non-https address.
                If LicServ.Endpoint.Address.Uri.Scheme = Uri.UriSchemeHttp Then CType(LicServ.Endpoint.Binding, BasicHttpBinding).Security.Mode = BasicHttpSecurityMode.None

                LicServ.ClientCredentials.Windows.ClientCredential = System.Net.CredentialCache.DefaultNetworkCredentials
                CType(LicServ.Endpoint.Binding, BasicHttpBinding).UseDefaultWebProxy = True
                If cMELRADEX.DebugMode Then
                    ' In debug mode send timeouts are removed so stepping through service calls
                    ' does not abort the request.
                    LicServ.Endpoint.Binding.SendTimeout = TimeSpan.MaxValue 'no timeout while debugging
                End If

                '  Check that the service is accessible on this host
                LicServ.ServiceVersion()

            Catch ex As Exception
                MELRADEX_AssertErrAttach(ex, "", "")
                ' A failure at one address is logged and the next one is tried.
                Continue For
            End Try
            Exit For

        Next

        ' After a full loop without Exit For the loop index equals the array length, which is how
        ' "no address answered" is detected.
        If NdxUrlCnt >= LicServEnvironmentUrl.Length Then cMELRADEX.MELRADEX_ErrRaise()

        'Verify the service version
        If LicServ.ServiceVersion() <> 1 Then Throw New ApplicationException(MELRADEX_Msg(4126))
        MELRADEX_MsgToken(15335191286947571110UL, True)

        Return LicServ

    End Function

    ''' <summary>
    ''' Get current license service version numbers, support end date informational messages etc for the current product
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetProductVersions(
            Optional ByVal ProductIntId As ProductIds = ProductIds.None
                    ) _
            As Generic.List(Of ProductVersionInfo)
        ' Asks the license service for version records of a product, the running product when None
        ' is passed. Each service record is copied field by field into the local
        ' ProductVersionInfo type, keeping the service's order.
        Dim Ret As Generic.List(Of ProductVersionInfo)
        Dim LicServ As MELRADEXLicServ.MELRADEXLicenseServiceSoapClient = Nothing
        Ret = Nothing

        Dim ModProc As Integer
        Try
            ModProc = cMELRADEX.MELRADEXEnter(ModuleName & ".GetProductVersions", EnterExitTraceLevels.Detail)

            ' None is the default argument, so callers normally get the running product's
            ' versions.
            If ProductIntId = ProductIds.None Then ProductIntId = cMELRADEX.MELRADEX_ProductId
            LicServ = ConnectToLicenseService()

            Dim PVIArray As List(Of MELRADEXLicServ.ProductVersionInfo) = LicServ.GetProductVersions(CInt(ProductIntId))
            Ret = New List(Of ProductVersionInfo)
            For Each PVI As MELRADEXLicServ.ProductVersionInfo In PVIArray
                Dim VersionInfo As New ProductVersionInfo
                VersionInfo.CurrentRelease = PVI.CurrentRelease
                VersionInfo.CurrentVersion = PVI.CurrentVersion
                VersionInfo.CurrentVersionString = PVI.CurrentVersionString
                VersionInfo.Flags = CType(PVI.Flags, ProductVersionInfo.ProductVersionInfo_Flags)
                VersionInfo.MajorVersion = PVI.MajorVersion
                VersionInfo.Message = PVI.Message
                VersionInfo.MinorVersion = PVI.MinorVersion
                VersionInfo.ProductIntId = CType(PVI.ProductIntId, ProductIds)
                VersionInfo.SupportEndDate = PVI.SupportEndDate
                VersionInfo.UpdateURL = PVI.UpdateURL
                Ret.Add(VersionInfo)
            Next

        Catch ex As Exception
            MELRADEX_AssertErrAttach(ex, "", "")
            Throw
        Finally
            If LicServ IsNot Nothing Then
                ' The service client is disposed on every path.
                CType(LicServ, IDisposable).Dispose()
                LicServ = Nothing
            End If
            cMELRADEX.MELRADEXExit(ModProc)
        End Try

        Return Ret
    End Function

    ''' <summary>
    ''' Report on the latest available version and the support end date for the current product
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ReportOnLatestVersion(
            ByRef MustDisplay As Boolean,
            Optional ByVal RunningVersionString As String = Nothing,
            Optional ReturnInternalBuilds As Boolean = False
            ) As String
        ' Compares the running version with the service's version list and builds a message. It
        ' picks the entry matching or following the running version, and the newest entry that is
        ' not an internal build unless internal builds are allowed. It reports when a newer
        ' version exists, adds support-end and version messages from the matched entry, and adds
        ' the update link from the newest entry. MustDisplay is set whenever something worth
        ' showing was added.
        Dim Ret As String = ""
        MustDisplay = False

        Dim ModProc As Integer
        Try
            ModProc = cMELRADEX.MELRADEXEnter(ModuleName & ".ReportOnLatestVersion", EnterExitTraceLevels.Detail)

            Dim ProdNameVersion As String = cMELRADEX.MELRADEX_ProductNameAndVersionFromId(cMELRADEX.MELRADEX_ProductId)
            Dim LatestProductVersions As Generic.List(Of ProductVersionInfo) = GetProductVersions(ProductIds.None)
            If Len(RunningVersionString) = 0 Then RunningVersionString = MELRADEX_ProductVersion()
            Dim RunningVersionComponents As String() = RunningVersionString.Split("."c)
            '  Parse the version. We only care about the first three numbers in the version string
            Dim cVersionNumber1, cVersionNumber2, cVersionNumber3 As Short
            ' Only a three-part version string is parsed. Anything else leaves all three numbers
            ' at zero, so the first entry of the list is treated as the match.
            If RunningVersionComponents.Length = 3 Then
                Short.TryParse(RunningVersionComponents(0), cVersionNumber1)
                Short.TryParse(RunningVersionComponents(1), cVersionNumber2)
                Short.TryParse(RunningVersionComponents(2), cVersionNumber3)
            End If

            Dim NdxVersion As Integer

            '  Find the index that matches the text version or is later than the text version, even if the build
            '    is flagged as internal
            For NdxVersion = 0 To LatestProductVersions.Count - 1
                With LatestProductVersions(NdxVersion)
                    ' The scan takes the first entry at or above the running major, minor and
                    ' build, so the service's list order decides which entry is selected.
                    If .MajorVersion > cVersionNumber1 OrElse
                            (.MajorVersion = cVersionNumber1 AndAlso .MinorVersion > cVersionNumber2) OrElse
                            (.MajorVersion = cVersionNumber1 AndAlso .MinorVersion = cVersionNumber2 AndAlso
                                    .CurrentVersion >= cVersionNumber3) Then
                        Exit For
                    End If
                End With
            Next

            '  Report if the latest version is earlier than the running version or build
            If NdxVersion >= LatestProductVersions.Count Then
                ' When no entry is at or above the running version and the last entry has a
                ' different major or minor, the running version is reported as not released and
                ' nothing else is added.
                If LatestProductVersions.Count = 0 OrElse
                        cVersionNumber1 <> LatestProductVersions(LatestProductVersions.Count - 1).MajorVersion OrElse
                        cVersionNumber2 <> LatestProductVersions(LatestProductVersions.Count - 1).MinorVersion Then
                    '  No products match the version of this product and therefore this product does not exist as released
                    Ret &= String.Format(MELRADEX_Msg(6887), ProdNameVersion, RunningVersionString)
                    Exit Try
                End If
                NdxVersion = LatestProductVersions.Count - 1
            End If

            Dim NdxInternalVersion As Integer
            '  Find the latest version that is not an internal version
            '    or if none exists then take the selected version
            For NdxInternalVersion = LatestProductVersions.Count - 1 To 0 Step -1
                With LatestProductVersions(NdxInternalVersion)
                    If ReturnInternalBuilds OrElse
                            ((.Flags And ProductVersionInfo.ProductVersionInfo_Flags.InternalBuild) = 0) Then
                        Exit For
                    End If
                End With
            Next
            If NdxInternalVersion < 0 Then NdxInternalVersion = NdxVersion

            '  Issue an informational line item for the latest version if it is later than the 
            '   running version
            With LatestProductVersions(NdxInternalVersion)
                ' An update is reported when the newest entry differs in major or minor, or has a
                ' higher build than the one running.
                If cVersionNumber1 <> .MajorVersion OrElse
                        cVersionNumber2 <> .MinorVersion OrElse cVersionNumber3 < .CurrentVersion Then
                    MustDisplay = True
                    Ret &= String.Format(MELRADEX_Msg(6888), RunningVersionString, ProdNameVersion) &
                           String.Format(MELRADEX_Msg(6889), .MajorVersion, .MinorVersion, .CurrentVersion,
                                         .CurrentRelease)
                Else
                    If ReturnInternalBuilds Then
                        If (.Flags And
                            ProductVersionInfo.ProductVersionInfo_Flags.InternalBuild) <> 0 Then
                            Ret &= String.Format(MELRADEX_Msg(6890), .MajorVersion, .MinorVersion, .CurrentVersion,
                                                 .CurrentRelease)
                        Else
                            Ret &= String.Format(MELRADEX_Msg(6891), ProdNameVersion, RunningVersionString)
                        End If
                    Else
                        Ret &= String.Format(MELRADEX_Msg(6891), ProdNameVersion, RunningVersionString)
                    End If
                End If
            End With

            ' The end of support report is always based on the selected version
            With LatestProductVersions(NdxVersion)
                '  Add the end of support line if the time is set
                If .SupportEndDate <> DBDateZero Then
                    MustDisplay = True
                    If Today > .SupportEndDate Then
                        Ret &= Environment.NewLine &
                                String.Format("Support for your version ended {0:yyyy-MM-dd}. ", .SupportEndDate)
                    Else
                        Ret &= Environment.NewLine &
                                String.Format("Support for your version is scheduled to end on {0:yyyy-MM-dd}. ",
                                              .SupportEndDate)
                    End If
                End If

                '  Report any available message for the version 
                If Len(.Message) > 0 Then
                    MustDisplay = True
                    Ret &= Environment.NewLine & .Message
                End If
            End With

            '  Generate the line item for a website prompt with a hyperlink for the latest product
            With LatestProductVersions(NdxInternalVersion)
                If Len(.UpdateURL) > 0 Then
                    Ret &= Environment.NewLine & String.Format(MELRADEX_Msg(6894), .UpdateURL)
                End If
            End With

        Catch ex As Exception
            MELRADEX_AssertErrAttach(ex, "", "")
            Throw
        Finally
            cMELRADEX.MELRADEXExit(ModProc)
        End Try

        Return Ret
    End Function

    ''' <summary>
    ''' Data contract for one machine holding or requesting a seat. Member order is fixed for
    ''' serialisation. The upper-cased ComputerName is its dictionary key, so ComputerName must not
    ''' change while the object sits in an ActiveMachines dictionary.
    ''' </summary>
    <DataContract>
    Public Class MELRADEX_ActiveMachine
        <DataMember(Order:=1)> Public ActivationId As Guid
        <DataMember(Order:=2)> Public ComputerName As String
        <DataMember(Order:=3)> Public SID As String
        <DataMember(Order:=4)> Public NICMAC As String
        <DataMember(Order:=5)> Public Expiration As DateTime
        <DataMember(Order:=6)> Public ServerCount As Int16
        <DataMember(Order:=7)> Public WorkstationCount As Int16
        <DataMember(Order:=8)> Public FromPrimaryLicense As Boolean
        <DataMember(Order:=9)> Public FromTempLicense As Boolean
        <DataMember(Order:=10)> Public IsLicensed As Boolean
        <DataMember(Order:=11)> Public Flags As Activations_Flags
        <DataMember(Order:=12)> Public Limit1 As Decimal
        <DataMember(Order:=13)> Public Limit1Current As Decimal
        <DataMember(Order:=14)> Public Limit2 As Decimal
        <DataMember(Order:=15)> Public Limit2Current As Decimal
        <DataMember(Order:=16)> Public Limit3 As Decimal
        <DataMember(Order:=17)> Public Limit3Current As Decimal
        <DataMember(Order:=18)> Public Exception As LicExceptionData
        <DataMember(Order:=19)> Public Property LicenseId As Guid

        ''' <summary>
        ''' The key is ComputerName upper-cased with invariant rules. The constructor starts it as
        ''' an empty string so this never dereferences Nothing.
        ''' </summary>
        Public ReadOnly Property Key As String
            Get
                Return ComputerName.ToUpperInvariant
            End Get
        End Property

        Public Function Clone() As MELRADEX_ActiveMachine
            ' MemberwiseClone copies all fields shallowly. Only the exception data is cloned
            ' separately, so the copy does not share that object with the original.
            Dim Ret As MELRADEX_ActiveMachine = CType(MemberwiseClone(), MELRADEX_ActiveMachine)
            '  Copy the exception table
            If Exception IsNot Nothing Then Ret.Exception = Exception.Clone
            Return Ret
        End Function

        Public ReadOnly Property ClassSize As Integer
            Get
                ' A fixed byte estimate of 79 for the value fields, plus each string's characters
                ' and one terminator at two bytes each. For example, ComputerName "PC1" with empty
                ' SID and NICMAC gives 79 + 8 + 2 + 2 = 91.
                Dim Ret As Integer = 4 * 6
                Ret += 4 * 8
                Ret += 1 * 7
                Ret += 8 * 2
                Ret += (Len(ComputerName) + 1) * 2
                Ret += (Len(SID) + 1) * 2
                Ret += (Len(NICMAC) + 1) * 2
                Return Ret
            End Get
        End Property

        ''' <summary>
        ''' Default constructor
        ''' </summary>
        ''' <remarks>
        ''' Expiration initialized to DBDateZero
        ''' </remarks>
        Public Sub New()
            ' Empty strings instead of Nothing keep Key, FindActiveMachine and the
            ' ToUpperInvariant calls in SaveLicenseChanges from failing on a new machine.
            ActivationId = Guid.Empty
            Expiration = DBDateZero
            ComputerName = ""
            NICMAC = ""
            SID = ""
        End Sub

        ''' <summary>
        ''' Diagnostic text written to the log by LoadLicenseString, SaveLicenseChanges and
        ''' UseLicense. NICMAC is labelled OSVersion because it is filled from that identity slot.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim Ret As String
            Ret = String.Format("MELRADEX_ActiveMachine ActivationId={0}, ComputerName={1}, " &
                                "SID={2}, NICMAC(OSVersion)={3}",
                                ActivationId.ToString, ComputerName, SID, NICMAC)
            Ret &= vbCrLf
            Ret &= String.Format("Expiration={0}, ServerCount={1:n0}, WorkstationCount={2:n0}, " &
                                 "FromPrimaryLicense={3}, FromTempLicense={4}",
                                 Expiration, ServerCount, WorkstationCount, FromPrimaryLicense, FromTempLicense)
            Ret &= vbCrLf
            Ret &= String.Format("IsLicensed={0}, Flags={1}, Limit1={2:n0}, Limit1Current={3:n0}," &
                                 " Key={4}, LicenseId={5}",
                                 IsLicensed, Flags.ToString(), Limit1, Limit1Current, Key, LicenseId)
            If Exception IsNot Nothing Then
                Ret &= vbCrLf & Exception.ToString
            End If
            Return Ret
        End Function
    End Class

    ''' <summary>
    ''' Per-product totals built by the load paths. Servers, Workstations, the Limit*Total fields
    ''' and the Each limits are entitlement from primary rows. The Limit*TotalCurrent fields are
    ''' recorded usage, and the Used counters are recomputed from ActiveMachines. UpdatePending
    ''' marks a summary whose changes SaveLicenseChanges still has to write into the temp database.
    ''' </summary>
    Public Class MELRADEX_LicenseSummary
        ''' <summary>
        ''' Collect the servers, workstations, trial servers, trial workstations & expiration date for each product.
        ''' </summary>
        ''' <remarks></remarks>
        Public Servers, Workstations, TrialServers, TrialWrksta As Int32

        '  Computed later based on activations:
        Public UsedServers, UsedWrksta, UsedUndetermined As Int32
        ''' <summary>
        ''' DBDateZero means no expiration. The load paths keep the earliest real expiration of the
        ''' product's counted licenses here.
        ''' </summary>
        Public Expiration As DateTime
        Public LicOptions As LicenseOptions
        Public ActivationRequired As Boolean
        ''' <summary>
        ''' Set by IncrementLicenseUsage and UseLicense, and cleared by SaveLicenseChanges and by
        ''' TempLicenseXML.
        ''' </summary>
        Public UpdatePending As Boolean

        '  Each machine allows this much cost.  
        Public Limit1Each, Limit1Total, Limit1TotalCurrent As Decimal
        Public Limit2Each, Limit2Total, Limit2TotalCurrent As Decimal
        Public Limit3Each, Limit3Total, Limit3TotalCurrent As Decimal

        '  Must renew the activation or client system used time once this runs out:
        Public TempActivationDays As Int16

        '  Collection of currently activated machines
        Public ActiveMachines As Generic.Dictionary(Of String, MELRADEX_ActiveMachine)
        ''' <summary>
        ''' Seats from licenses with a real expiration, added by the primary load. The temp load
        ''' subtracts them again when its capped copy of the license has expired.
        ''' </summary>
        Public Property TempServers As Integer

        Public Property TempWorkstations As Integer

        Public Sub New()
            ' A new summary starts with no expiration, so the first counted license row sets the
            ' date.
            Expiration = DBDateZero
        End Sub

        ''' <summary>
        ''' Multi-line diagnostic dump used by the debug logging in LoadLicenseString and
        ''' SaveLicenseChanges. Each active machine is appended with its own ToString.
        ''' </summary>
        Public Overrides Function ToString() As String
            With New System.Text.StringBuilder(1024)
                .Append(String.Format("MELRADEX_LicenseSummary Servers={0:n0}, Workstations={1:n0}, " &
                                      "TrialServers={2:n0}, TrialWrksta={3:n0}",
                                      Servers, Workstations, TrialServers, TrialWrksta))
                .Append(vbCrLf)
                .Append(String.Format("UsedServers={0:n0}, UsedWrksta={1:n0}, UsedUndetermined={2:n0}, " &
                                      "Expiration={3}",
                                      UsedServers, UsedWrksta, UsedUndetermined, Expiration))
                .Append(vbCrLf)
                .Append(String.Format("LicOptions={0}, ActivationRequired={1}, UpdatePending={2}, " &
                                      "Limit1Each={3:n0}, Limit1Total={4:n0}, Limit1TotalCurrent={5:n0}, " &
                                      "TempActivationDays={6:n0}",
                                      LicOptions.ToString, ActivationRequired, UpdatePending,
                                      Limit1Each, Limit1Total, Limit1TotalCurrent, TempActivationDays))
                .Append(vbCrLf)
                If ActiveMachines IsNot Nothing Then
                    For Each kvPair As KeyValuePair(Of String, MELRADEX_ActiveMachine) In ActiveMachines
                        .Append(vbCrLf)
                        .Append("ActiveMachine Key=" & kvPair.Key & vbCrLf & kvPair.Value.ToString)
                        .Append(vbCrLf)
                    Next
                End If
                .Append(vbCrLf)
                Return .ToString
            End With
        End Function

        ''' <summary>
        ''' Looks a machine up by upper-cased computer name. Nothing is returned when the dictionary
        ''' is absent or the name is unknown. On a hit, non-empty NICMAC and SID arguments overwrite
        ''' the stored values, so a lookup can also update identity data.
        ''' </summary>
        Public Function FindActiveMachine(ByVal NICMAC As String, ByVal SID As String,
                                   ByVal ComputerName As String) As MELRADEX_ActiveMachine
            Dim Ret As MELRADEX_ActiveMachine = Nothing
            If ActiveMachines IsNot Nothing Then
                Dim ComputerNameChangeCase As String = ComputerName.ToUpperInvariant
                If ActiveMachines.TryGetValue(ComputerNameChangeCase, Ret) Then
                    If Len(NICMAC) > 0 Then Ret.NICMAC = NICMAC
                    If Len(SID) > 0 Then Ret.SID = SID
                End If
            End If
            Return Ret
        End Function
    End Class

    ''' <summary>
    ''' Bit flags stored in activation rows and on active machines. The load paths clear the request
    ''' bits and rebuild FromTrial, FromServerLicense and MachineActivationRequired from the license
    ''' row. SaveLicenseChanges counts machines with request bits as pending.
    ''' </summary>
    <Flags()>
    Public Enum Activations_Flags As Int32
        None = 0
        ActivationRequest = 1
        DeActivationRequest = 2
        ' Another process has changed the license file and this server needs to save the database info
        SaveRecord = 4
        ' A machine activation is required
        MachineActivationRequired = 8
        ' Activation comes from a trial
        FromTrial = 16
        ' Activation comes from a server license
        FromServerLicense = 32
    End Enum

    ''' <summary>
    ''' Option bits in license rows and summaries. The serial check tests the same values directly:
    ''' 64 selects server-only serials, 2 enables the 30-day first-use limit, and 1 is cleared when
    ''' the serial's own expiration is earlier.
    ''' </summary>
    <Flags()>
    Public Enum LicenseOptions As Int32
        None = 0
        Trial = 1
        Trial30 = 2
        OptionalActivations = 4
        Servers = 64
    End Enum

    ''' <summary>
    ''' Request kinds for the LicenseRequest table. ActivateLicenses fills a request row with
    ''' ActivateLicenses before calling the service.
    ''' </summary>
    Public Enum LicenseRequestType
        LicenseAdd = 11
        LicenseDelete = 12
        LicenseUpdate = 13
        GroupAdd = 21
        GroupDelete = 22
        GroupUpdate = 23
        Package = 31
        ActivateLicenses = 41
    End Enum

    ''' <summary>
    ''' Assigned when a license row has no type. Trial rows become Trial, rows with a real
    ''' expiration become Temporary, and the rest become Permanent.
    ''' </summary>
    Public Enum LicenseType
        Permanent = 0
        Trial = 1
        Temporary = 2
        Subscription = 3
    End Enum

    ''' <summary>
    ''' Identity slot kinds in activation rows. SystemIdValueFromRow reads only ComputerName, SID
    ''' and OSVersionString, and SaveLicenseChanges writes rows using slots 1, 2 and 4 for them.
    ''' </summary>
    Public Enum SystemIdTypes As Int16
        None = 0
        ComputerName = 1
        ComputerAccessName = 2
        SID = 3
        ProcessorId = 5
        RootVolumeId = 6
        OSVersionString = 7
    End Enum

End Class

End Namespace
