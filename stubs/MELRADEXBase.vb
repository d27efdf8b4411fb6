' Stand-in for the maker's base library MELRADEXStdBaseLib, which no registry serves.
' It holds only the members that NorriVik4 calls, each doing its work with .NET's own classes.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices

Namespace MELRADEXStdBaseLib
    Public Class MELRADEXBase

        Public Enum ProductIds
            None = 0
            DesktopChangeValidator
            DataSetValidator
            DateTimeValidation
            OutlookUtilities
            LanguageEditor
            VBase
            TimeSlipAdjustments
            FolderActivityMonitor
            PasswordPursuit
            FileTypeIdentifier
            FoldersAndShares
            DesktopAccessTracker
            SPWindowsController
            SPWindowsInstallerManagement
            SPFolderChangeDeletionHandler
            SPBigFileEdit
            DLLParameterValidation
            SPCountryList
            SPSQL
            Docs2Markdown
            SureSync50
            SureSync53
            SureSync54
            SureSync55
            SureSync56
            SureSyncMFT
            SureSyncMFTDemo
            SureSyncMFT90
        End Enum

        Public Enum EnterExitTraceLevels
            Detail
        End Enum

        ''' <summary>Ordered by weight: callers compare with &gt; Major and &gt;= Alert.</summary>
        Public Enum EventSeverity
            [Error]
            Major
            Alert
        End Enum

        Public Enum EventCategory
            SystemError
        End Enum

        ''' <summary>The zero date of the licence database (SQL Server's datetime zero).</summary>
        Public Shared ReadOnly DBDateZero As Date = New Date(1900, 1, 1)
        ''' <summary>The "no date" value of the serial check and the summaries: the same zero date.</summary>
        Public Shared ReadOnly DateZero As Date = DBDateZero

        <ThreadStatic> Private Shared t_Exception As MELRADEXException
        <ThreadStatic> Private Shared t_Procs As Stack(Of String)

        Private ReadOnly m_Name As String
        Private ReadOnly m_ProductVersion As String
        Private m_SharedDataFolder As String

        Public ReadOnly Property InstanceId As Guid = Guid.NewGuid
        Public ReadOnly Property DebugMode As Boolean
        Public ReadOnly Property MELRADEX_ProductId As ProductIds
        Public ReadOnly Property cMELRADEXLog As MELRADEXLog

        Public Sub New(Name As String, ProductId As ProductIds, ProductVersion As String, FileVersion As String, DebugMode As Boolean)
            m_Name = Name
            MELRADEX_ProductId = ProductId
            m_ProductVersion = ProductVersion
            Me.DebugMode = DebugMode
            cMELRADEXLog = New MELRADEXLog(Me, DebugMode)
        End Sub

        ''' <summary>
        ''' The product's shared data folder for its version, ending in a separator. A product that
        ''' keeps its data elsewhere sets it.
        ''' </summary>
        Public Property SharedDataFolderForProductVersion As String
            Get
                If m_SharedDataFolder Is Nothing Then m_SharedDataFolder = Path.Combine(
                    Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), m_Name, m_ProductVersion)
                Return Path.TrimEndingDirectorySeparator(m_SharedDataFolder) & Path.DirectorySeparatorChar
            End Get
            Set(value As String)
                m_SharedDataFolder = value
            End Set
        End Property

        Public Shared Function StackTrace() As String
            Return New StackTrace(1, True).ToString
        End Function

        Public Shared Function StackTrace(FileInfo As Boolean, SkipFrames As Integer) As String
            Return New StackTrace(SkipFrames + 1, FileInfo).ToString
        End Function

        Public Shared Function DisplayObject(Value As Object) As String
            If Value Is Nothing Then Return "<Nothing>"
            If TypeOf Value Is Date Then Return CDate(Value).ToString("yyyy-MM-dd HH:mm:ss.fff")
            If TypeOf Value Is Byte() Then Return BitConverter.ToString(CType(Value, Byte()))
            Return Convert.ToString(Value, Globalization.CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Records entry into a procedure; the number it returns is handed to MELRADEXExit.</summary>
        Public Function MELRADEXEnter(ProcName As String, Level As EnterExitTraceLevels) As Integer
            If t_Procs Is Nothing Then t_Procs = New Stack(Of String)
            t_Procs.Push(ProcName)
            cMELRADEXLog.InsertMsg($"Enter {ProcName}", True, True)
            Return t_Procs.Count
        End Function

        Public Sub MELRADEXExit(ModProc As Integer)
            If t_Procs Is Nothing OrElse ModProc < 1 Then Return
            While t_Procs.Count >= ModProc
                cMELRADEXLog.InsertMsg($"Exit {t_Procs.Pop()}", True, True)
            End While
        End Sub

        <MethodImpl(MethodImplOptions.NoInlining)>
        Public Sub TraceDLLVersion()
            Dim Name As AssemblyName = Assembly.GetCallingAssembly().GetName()
            cMELRADEXLog.InsertMsg($"{Name.Name} Version={Name.Version}", True, True)
        End Sub

        Public Function MELRADEX_ProductNameFromId(ProductId As ProductIds) As String
            Return ProductId.ToString
        End Function

        Public Function MELRADEX_ProductNameAndVersionFromId(ProductId As ProductIds) As String
            If ProductId = MELRADEX_ProductId Then Return $"{ProductId} {m_ProductVersion}"
            Return ProductId.ToString
        End Function

        Public Function MELRADEX_GetLogonId() As String
            Return Environment.UserDomainName & "\" & Environment.UserName
        End Function

        Public Function MELRADEX_GetAppPath() As String
            Return AppContext.BaseDirectory
        End Function

        ''' <summary>Returns the part of Text before Delimiter and cuts it, with the delimiter, off Text.</summary>
        Public Function MELRADEX_ParseDelimitedString(ByRef Text As String, Delimiter As String) As String
            Dim Pos As Integer = Text.IndexOf(Delimiter, StringComparison.Ordinal)
            Dim Part As String
            If Pos < 0 Then
                Part = Text
                Text = ""
            Else
                Part = Text.Substring(0, Pos)
                Text = Text.Substring(Pos + Delimiter.Length)
            End If
            Return Part
        End Function

        Public Function MELRADEX_GetDirFromPath(FilePath As String, TrailingSeparator As Boolean) As String
            Dim Dir As String = Path.GetDirectoryName(FilePath)
            If TrailingSeparator Then Dir &= Path.DirectorySeparatorChar
            Return Dir
        End Function

        Public Function MELRADEX_StringFromObj(Value As Object) As String
            If Value Is Nothing OrElse Convert.IsDBNull(Value) Then Return ""
            Return Value.ToString
        End Function

        ''' <summary>
        ''' Records the thread's error: a negative number is a DLL error, the most severe weight of an
        ''' attached MELRADEXException is kept, and RaiseIt throws it at once.
        ''' </summary>
        Public Sub MELRADEX_ErrAttach(ErrNumber As Integer, Description As String, RaiseIt As Boolean, DLLErrNumber As Integer, Quiet As Boolean,
                                      Optional Severity As EventSeverity = EventSeverity.Error,
                                      Optional Category As EventCategory = EventCategory.SystemError,
                                      Optional Exception As Exception = Nothing, Optional Suffix As String = "")
            Dim Message As String = Description
            Dim Trace As String = Nothing
            If ErrNumber = 0 AndAlso DLLErrNumber >= 0 Then ErrNumber = -DLLErrNumber
            If Exception IsNot Nothing Then
                Message = (Message & " " & Exception.Message).Trim
                Trace = Exception.StackTrace
                Dim Attached = TryCast(Exception, MELRADEXException)
                If Attached IsNot Nothing Then
                    If ErrNumber = 0 Then ErrNumber = Attached.ErrNumber
                    If Attached.EventSeverity > Severity Then Severity = Attached.EventSeverity
                End If
            End If
            t_Exception = New MELRADEXException(Me, Severity, Category, Message & Suffix, ErrNumber,
                                                If(Trace, StackTrace(True, 1)), Not Quiet, Exception)
            If RaiseIt Then Throw t_Exception
        End Sub

        Public ReadOnly Property MELRADEX_ThreadException As MELRADEXException
            Get
                Return t_Exception
            End Get
        End Property

        Public Sub MELRADEX_ErrRaise()
            Throw If(t_Exception, New MELRADEXException(Me, "No error was recorded on this thread.", 0))
        End Sub

        Public ReadOnly Property MELRADEXErr_Description As String
            Get
                Return If(t_Exception?.Message, "")
            End Get
        End Property

        ''' <summary>The product's log: active in debug mode, it writes to Name.log in the shared data folder.</summary>
        Public Class MELRADEXLog
            Private ReadOnly m_Base As MELRADEXBase
            Private m_Writer As StreamWriter

            Public ReadOnly Property LogIsActive As Boolean

            Friend Sub New(Base As MELRADEXBase, Active As Boolean)
                m_Base = Base
                LogIsActive = Active
            End Sub

            Public Sub InsertMsg(Msg As String, TimeStamp As Boolean, ThreadId As Boolean)
                If Not LogIsActive Then Return
                SyncLock Me
                    If m_Writer Is Nothing Then
                        Dim Folder As String = m_Base.SharedDataFolderForProductVersion
                        Directory.CreateDirectory(Folder)
                        m_Writer = New StreamWriter(Folder & m_Base.m_Name & ".log", True) With {.AutoFlush = True}
                    End If
                    If TimeStamp Then m_Writer.Write($"{Date.Now:yyyy-MM-dd HH:mm:ss.fff} ")
                    If ThreadId Then m_Writer.Write($"[{Environment.CurrentManagedThreadId}] ")
                    m_Writer.WriteLine(Msg)
                End SyncLock
            End Sub

            Public Sub FlushBufferedLinesAllThreads()
                SyncLock Me
                    m_Writer?.Flush()
                End SyncLock
            End Sub
        End Class
    End Class
End Namespace
