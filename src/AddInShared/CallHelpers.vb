' Wraps Excel command bars, registry, file, mail, web, WMI and string calls behind small Friend
' methods, most of which take Object arguments and DirectCast them to the expected type, so a
' value of the wrong type throws InvalidCastException at the call. A toolbar named after the
' namespace of PublicModule is created by InstallToolbar and deleted by RemoveToolbar and
' AutoClose. OSVersion chains GetOSVersionInfo, GetVersion and GetMajorVersion to test the Windows
' major version. USClass lists removable drives and passes serial lookups to YDClass, which walks
' WMI from drive letter to partition to physical disk.
Imports EXCEL必备工具箱
Imports Microsoft.Office.Tools.Excel.Extensions
Imports Microsoft.Office.Core
Imports System.Drawing.Imaging
Imports System.Threading
Imports System.IO
Imports Microsoft.Office.Interop
Imports System.Linq
Imports System.Net
Imports System.Net.Mail
Imports System.Management
Imports System.Text
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Collections.Generic
Imports System.Security.Cryptography
Imports System.Threading.Thread
Imports System.Net.NetworkInformation
Imports Microsoft.VisualBasic.CompilerServices
Imports Microsoft.VisualBasic.MyServices

Namespace Global.AddInShared
Partial Module CallHelpers
    ''' <summary>The add-in's toolbar (Excel's command bars, before the ribbon), named after the add-in.</summary>
    Private ReadOnly ToolbarName As String = GetType(PublicModule).Namespace

    ''' <summary>
    ''' Removing any bar with this name before adding keeps at most one such bar; Temporary:=True
    ''' means Office drops the bar when Excel closes instead of saving it.
    ''' </summary>
    Sub InstallToolbar()
        RemoveToolbar()
        ExcelApp.CommandBars.Add(ToolbarName, Temporary:=True).Visible = True
    End Sub

    ''' <summary>
    ''' Names are compared exactly, and the loop exits right after Delete, so only the first
    ''' matching bar goes and the collection is not enumerated after it has changed; with no match
    ''' nothing happens.
    ''' </summary>
    Sub RemoveToolbar()
        For Each bar As CommandBar In ExcelApp.CommandBars
            If bar.Name = ToolbarName Then bar.Delete() : Exit For
        Next
    End Sub

    ''' <summary>What runs when the add-in closes: its toolbar goes.</summary>
    Sub AutoClose()
        RemoveToolbar()
    End Sub

    ''' <summary>
    ''' File.Exists gives False rather than an error for Nothing, an empty or invalid path, an
    ''' unreadable location, or a directory.
    ''' </summary>
    Function CheckFile(ByVal path As String) As Boolean
        Return File.Exists(path)
    End Function

    ''' <summary>
    ''' True when at least one character lies in U+4E00 to U+9FA5, e.g. "abc中" gives True and "abc"
    ''' gives False; Nothing makes Regex.IsMatch throw.
    ''' </summary>
    Function 是中文(ByVal s As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(s, "[\u4e00-\u9fa5]")
    End Function

    ''' <summary>A value of the registry (key path beginning with its hive), "" when it is not there.</summary>
    Function ReadReg(ByVal key As String, ByVal name As String) As Object
        ' GetValue returns Nothing when the key is absent and the "" default when only the value
        ' is absent; If(...) turns both into "". The key must start with a valid hive name such as
        ' HKEY_CURRENT_USER, or GetValue throws.
        Return If(My.Computer.Registry.GetValue(key, name, ""), "")
    End Function

    ''' <summary>The formula of the active cell.</summary>
    Function OldFormula() As Object
        Return ExcelApp.ActiveCell.Formula
    End Function

    ''' <summary>Whether Windows is Vista or later.</summary>
    Function OSVersion() As Boolean
        ' Example: Windows 7 reports version 6.1, so Major is 6 and the result is True; XP reports
        ' 5.1, giving False.
        Return GetMajorVersion(GetVersion(GetOSVersionInfo())) >= 6
    End Function

    Friend Sub CallInstallToolbar()
        InstallToolbar()
    End Sub
    Friend Sub CallRemoveToolbar()
        RemoveToolbar()
    End Sub
    ''' <summary>
    ''' Execute runs the control's action as if the user had clicked it.
    ''' </summary>
    Friend Sub ExecuteControl(ByVal a As Object)
        DirectCast(a, CommandBarControl).Execute()
    End Sub
    Friend Function GetEnvironValue(ByVal a As Object) As Object
        ' Environ returns "" when the variable is not defined.
        Return Environ(DirectCast(a, String))
    End Function
    Friend Function GetFileInfoOf(ByVal a As Object) As Object
        ' GetFileInfo returns a FileInfo even for a missing file; GetFileLength's Length then
        ' throws FileNotFoundException.
        Return FileIO.FileSystem.GetFileInfo(DirectCast(a, String))
    End Function
    Friend Function GetFileLength(ByVal a As Object) As Long
        Return DirectCast(a, FileInfo).Length
    End Function
    Friend Function CallCheckFile(ByVal a As Object) As Boolean
        Return CheckFile(DirectCast(a, String))
    End Function
    Friend Sub RenameFile(ByVal a As Object, ByVal b As Object)
        Rename(DirectCast(a, String), DirectCast(b, String))
    End Sub
    Friend Function StartProcess(ByVal a As Object, ByVal b As Object) As Object
        ' Returns the started Process, or Nothing when no new process was started; WaitProcessExit
        ' blocks with no timeout, so it must not receive Nothing.
        Return Process.Start(DirectCast(a, String), DirectCast(b, String))
    End Function
    Friend Sub WaitProcessExit(ByVal a As Object)
        DirectCast(a, Process).WaitForExit()
    End Sub
    Friend Sub DisposeComponent(ByVal a As Object)
        DirectCast(a, ComponentModel.Component).Dispose()
    End Sub
    Friend Sub SetSmtpHost(ByVal a As Object, ByVal b As Object)
        ' The Host, Port and Credentials setters must all run before SmtpSendMessage, since Send
        ' uses what is set at that moment.
        DirectCast(a, SmtpClient).Host = DirectCast(b, String)
    End Sub
    Friend Sub SetSmtpCredentials(ByVal a As Object, ByVal b As Object)
        DirectCast(a, SmtpClient).Credentials = DirectCast(b, ICredentialsByHost)
    End Sub
    Friend Sub SetSmtpPort(ByVal a As Object, ByVal b As Integer)
        DirectCast(a, SmtpClient).Port = b
    End Sub
    Friend Sub SetMailSubject(ByVal a As Object, ByVal b As Object)
        DirectCast(a, MailMessage).Subject = DirectCast(b, String)
    End Sub
    Friend Function SplitText(ByVal a As Object, ByVal b As Object, ByVal e As Integer, ByVal g As CompareMethod) As Object
        ' e limits the number of pieces, -1 meaning no limit; e.g. Split("a,b,c", ",", 2) gives
        ' {"a", "b,c"}.
        Return Split(DirectCast(a, String), DirectCast(b, String), e, g)
    End Function
    Friend Function GetMailTo(ByVal a As Object) As Object
        ' The live recipient collection is returned, so adding to it changes the message itself;
        ' the same holds for Bcc and Attachments.
        Return DirectCast(a, MailMessage).[To]
    End Function
    Friend Function GetMailBcc(ByVal a As Object) As Object
        Return DirectCast(a, MailMessage).Bcc
    End Function
    Friend Function LateIndexGetValue(ByVal a As Object, ByVal b As Object, ByVal e As Object) As Object
        ' b holds the index arguments and e the names of any named arguments, matched by position.
        Return NewLateBinding.LateIndexGet(a, DirectCast(b, Object()), DirectCast(e, String()))
    End Function
    Friend Function GetLength(ByVal a As Object) As Integer
        ' Len on a String gives its character count, and 0 for Nothing.
        Return Len(a)
    End Function
    Friend Function DirFind(ByVal a As Object, ByVal b As FileAttribute) As Object
        ' Dir returns the first match, or "" when nothing matches.
        Return Dir(DirectCast(a, String), b)
    End Function
    Friend Function GetEncodedBytes(ByVal a As Object, ByVal b As Object) As Object
        Return DirectCast(a, Encoding).GetBytes(DirectCast(b, String))
    End Function
    Friend Function GetMailAttachments(ByVal a As Object) As Object
        Return DirectCast(a, MailMessage).Attachments
    End Function
    Friend Function CopyArrayValues(ByVal a As Object, ByVal b As Object) As Object
        ' CopyArray copies as many elements as fit from a into b and returns b, as ReDim Preserve
        ' does.
        Return Utils.CopyArray(DirectCast(a, Array), DirectCast(b, Array))
    End Function
    Friend Sub SetMailFrom(ByVal a As Object, ByVal b As Object)
        DirectCast(a, MailMessage).From = DirectCast(b, MailAddress)
    End Sub
    Friend Sub SmtpSendMessage(ByVal a As Object, ByVal b As Object)
        DirectCast(a, SmtpClient).Send(DirectCast(b, MailMessage))
    End Sub
    Friend Function GetDefaultEncoding() As Object
        ' Encoding.Default is the system ANSI code page on .NET Framework, so the bytes differ
        ' between machines with other locales.
        Return Encoding.[Default]
    End Function
    Friend Function GetNow() As DateTime
        Return Now
    End Function
    Friend Function GetHour(ByVal a As DateTime) As Integer
        Return Hour(a)
    End Function
    Friend Function GetSecond(ByVal a As DateTime) As Integer
        Return Second(a)
    End Function
    Friend Function SendPing(ByVal a As Object, ByVal b As Object) As Object
        ' Ping.Send uses the default timeout; GetPingStatus reads the reply, where
        ' IPStatus.Success means the echo came back.
        Return DirectCast(a, Ping).Send(DirectCast(b, String))
    End Function
    Friend Function GetPingStatus(ByVal a As Object) As IPStatus
        Return DirectCast(a, PingReply).Status
    End Function
    Friend Function GetSearchResults(ByVal a As Object) As Object
        ' The WMI helpers go in this order: Get the collection, obtain its enumerator, call
        ' MoveNextObject until False, and read GetCurrentObject only after a MoveNext that
        ' returned True.
        Return DirectCast(a, ManagementObjectSearcher).[Get]()
    End Function
    Friend Function MoveNextObject(ByVal a As Object) As Boolean
        Return DirectCast(a, ManagementObjectCollection.ManagementObjectEnumerator).MoveNext()
    End Function
    Friend Function ReplaceText(ByVal a As Object, ByVal b As Object, ByVal e As Object, ByVal g As Integer, ByVal m As Integer, ByVal n As CompareMethod) As Object
        ' g is the 1-based start and the result begins there, dropping earlier characters; m = -1
        ' replaces every match. Example: Replace("aXbX", "X", "-", 2, -1) works on "XbX" and gives
        ' "-b-".
        Return Replace(DirectCast(a, String), DirectCast(b, String), DirectCast(e, String), g, m, n)
    End Function
    Friend Function GetCurrentObject(ByVal a As Object) As Object
        Return DirectCast(a, ManagementObjectCollection.ManagementObjectEnumerator).Current
    End Function
    Friend Function TrimText(ByVal a As Object) As Object
        Return DirectCast(a, String).Trim()
    End Function
    Friend Function GetPropertyValue(ByVal a As Object, ByVal b As Object) As Object
        ' The indexer reads a WMI property by name; an unknown name throws ManagementException.
        Return DirectCast(a, ManagementBaseObject)(DirectCast(b, String))
    End Function
    Friend Function AbsValue(ByVal a As Integer) As Integer
        Return Math.Abs(a)
    End Function
    Friend Function CharToString(ByVal a As Char) As Object
        Return CStr(a)
    End Function
    Friend Function CallOldFormula() As Object
        Return OldFormula()
    End Function
    Friend Function TextToInteger(ByVal a As Object) As Integer
        ' CInt on a string rounds to even, so "2.5" gives 2 and "3.5" gives 4; non-numeric text
        ' throws InvalidCastException.
        Return CInt(DirectCast(a, String))
    End Function
    Friend Function GetAllUsbDrives(ByVal a As Object) As Object
        Return DirectCast(a, EXCEL必备工具箱.USClass).GetAllUsbDrive()
    End Function
    Friend Function CallIsChinese(ByVal a As Object) As Boolean
        Return 是中文(DirectCast(a, String))
    End Function
    Friend Function CallReadReg(ByVal a As Object, ByVal b As Object) As Object
        Return ReadReg(DirectCast(a, String), DirectCast(b, String))
    End Function
    Friend Function TextEndsWith(ByVal a As Object, ByVal b As Object) As Boolean
        Return DirectCast(a, String).EndsWith(DirectCast(b, String))
    End Function
    Friend Function GetUsbSerialLetter(ByVal a As Object, ByVal b As Object) As Object
        Return DirectCast(a, EXCEL必备工具箱.USClass).getSNDLetter(DirectCast(b, String))
    End Function
    Friend Function GetDiskSerialLetter(ByVal a As Object) As Object
        Return EXCEL必备工具箱.YDClass.getSNDLetter(DirectCast(a, String))
    End Function
    Friend Function GetGroupGJX(ByVal a As Object) As Object
        Return DirectCast(a, EXCEL必备工具箱.GNQ).GrpGJX
    End Function
    Friend Sub SetGroupLabel(ByVal a As Object, ByVal b As Object)
        DirectCast(a, Microsoft.Office.Tools.Ribbon.RibbonGroup).Label = DirectCast(b, String)
    End Sub
    Friend Sub FileOpenNumber(ByVal a As Integer, ByVal b As Object, ByVal e As OpenMode, ByVal g As OpenAccess, ByVal m As OpenShare, ByVal n As Integer)
        ' The file number a must not already be open; reading goes as a loop of LineInputNumber
        ' while IsEndOfFile is False, each call returning one line without its line break.
        FileOpen(a, DirectCast(b, String), e, g, m, n)
    End Sub
    Friend Function IsEndOfFile(ByVal a As Integer) As Boolean
        Return EOF(a)
    End Function
    Friend Function LineInputNumber(ByVal a As Integer) As Object
        Return LineInput(a)
    End Function
    Friend Function RoundValue(ByVal a As Double) As Double
        ' Math.Round rounds halves to even: 2.5 gives 2 and 3.5 gives 4.
        Return Math.Round(a)
    End Function
    Friend Function IntOfInteger(ByVal a As Integer) As Integer
        Return Int(a)
    End Function
    Friend Function AddValues(ByVal a As Object, ByVal b As Object) As Object
        ' The operator is late-bound, so it follows VB's Object rules: two strings concatenate,
        ' while "1" + 2 converts the string and gives 3.
        Return a + b
    End Function
    Friend Function SubtractValues(ByVal a As Object, ByVal b As Object) As Object
        Return a - b
    End Function
    Friend Function FormatValue(ByVal a As Object, ByVal b As Object) As Object
        ' Format uses VB format strings, e.g. Format(3.14159, "0.00") gives "3.14".
        Return Format(a, DirectCast(b, String))
    End Function
    Friend Function TextToDouble(ByVal a As Object) As Double
        ' CDbl parses with the current culture, so the decimal separator follows the user's
        ' regional settings.
        Return CDbl(DirectCast(a, String))
    End Function
    Friend Sub LateSetValue(ByVal a As Object, ByVal b As Type, ByVal e As Object, ByVal g As Object, ByVal m As Object, ByVal n As Object)
        ' e is the member name, g its arguments, m the names of named arguments and n type
        ' arguments, as NewLateBinding.LateSet expects.
        NewLateBinding.LateSet(a, b, DirectCast(e, String), DirectCast(g, Object()), DirectCast(m, String()), DirectCast(n, Type()))
    End Sub
    Friend Function OpenWebStream(ByVal a As Object, ByVal b As Object) As Object
        ' The returned stream stays open until the caller closes it; OpenUrlStream below does the
        ' same.
        Return DirectCast(a, WebClient).OpenRead(DirectCast(b, String))
    End Function
    Friend Function IsEndOfStream(ByVal a As Object) As Boolean
        Return DirectCast(a, StreamReader).EndOfStream
    End Function
    Friend Sub CloseReader(ByVal a As Object)
        DirectCast(a, StreamReader).Close()
    End Sub
    Friend Function CallOSVersion() As Boolean
        Return OSVersion()
    End Function
    Friend Sub SleepFor(ByVal a As Integer)
        ' Sleep blocks the calling thread, which is Excel's own thread when called from the UI.
        Thread.Sleep(a)
    End Sub
    Friend Function CreateWebRequest(ByVal a As Object) As Object
        ' For http and https URLs Create returns an HttpWebRequest, which SetRequestMethod and
        ' GetWebResponse require; other schemes fail their casts. GetResponse throws WebException
        ' for error status codes.
        Return WebRequest.Create(DirectCast(a, String))
    End Function
    Friend Sub SetRequestMethod(ByVal a As Object, ByVal b As Object)
        DirectCast(a, HttpWebRequest).Method = DirectCast(b, String)
    End Sub
    Friend Function GetWebResponse(ByVal a As Object) As Object
        Return DirectCast(a, HttpWebRequest).GetResponse()
    End Function
    Friend Function GetSpecialDirectories(ByVal a As Object) As Object
        ' GetSpecialDirectories, GetTempDirectory, ProxyFileExists and ProxyGetFileInfo expect the
        ' My.Computer.FileSystem proxy objects.
        Return DirectCast(a, FileSystemProxy).SpecialDirectories
    End Function
    Friend Function GetTempDirectory(ByVal a As Object) As Object
        Return DirectCast(a, SpecialDirectoriesProxy).Temp
    End Function
    Friend Function ProxyFileExists(ByVal a As Object, ByVal b As Object) As Boolean
        Return DirectCast(a, FileSystemProxy).FileExists(DirectCast(b, String))
    End Function
    Friend Function ProxyGetFileInfo(ByVal a As Object, ByVal b As Object) As Object
        Return DirectCast(a, FileSystemProxy).GetFileInfo(DirectCast(b, String))
    End Function
    Friend Function GetLastWriteTime(ByVal a As Object) As DateTime
        Return DirectCast(a, FileSystemInfo).LastWriteTime
    End Function
    Friend Sub SetControlTag(ByVal a As Object, ByVal b As Object)
        DirectCast(a, Windows.Forms.Control).Tag = b
    End Sub
    Friend Function GetLastModified(ByVal a As Object) As DateTime
        ' LastModified comes from the Last-Modified header in local time, and is the current time
        ' when the header is missing.
        Return DirectCast(a, HttpWebResponse).LastModified
    End Function
    Friend Function GetRawFormat(ByVal a As Object) As Object
        ' RawFormat is the ImageFormat of the source the image was decoded from, e.g. PNG or JPEG.
        Return DirectCast(a, Image).RawFormat
    End Function
    Friend Function IntOfDouble(ByVal a As Double) As Double
        ' Int rounds toward negative infinity, so Int(-2.5) gives -3, while Int(2.5) gives 2.
        Return Int(a)
    End Function

    Friend Sub CallAutoClose()
        AutoClose()
    End Sub
    Friend Function FileExistsAt(ByVal a As Object) As Boolean
        Return FileIO.FileSystem.FileExists(DirectCast(a, String))
    End Function
    Public Structure StringTriple
        Dim Text1 As String
        Dim Text2 As String
        Dim Text3 As String
    End Structure
    Public Structure StringPair
        Dim Text1 As String
        Dim Text2 As String
    End Structure
    Friend Function GetTypeHandle(ByVal token As Integer) As RuntimeTypeHandle
    End Function
    Friend Function ChangeValueType(ByVal a As Object, ByVal b As Type) As Object
        ' Conversions.ChangeType converts with VB's rules, so "12" to Integer works as CInt would.
        Return Conversions.ChangeType(a, b)
    End Function
    Friend Function MaxDouble(ByVal a As Double, ByVal b As Double) As Double
        Return Math.Max(a, b)
    End Function
    Friend Function MinInteger(ByVal a As Integer, ByVal b As Integer) As Integer
        Return Math.Min(a, b)
    End Function
    Friend Function GetWindowHandle(ByVal a As Object) As Integer
        Return DirectCast(a, Excel.Window).Hwnd
    End Function
    Friend Function GetOSVersionInfo() As Object
        Return Environment.OSVersion
    End Function
    Friend Function GetVersion(ByVal a As Object) As Object
        Return DirectCast(a, OperatingSystem).Version
    End Function
    Friend Function GetMajorVersion(ByVal a As Object) As Integer
        Return DirectCast(a, Version).Major
    End Function
    Friend Function GetInstalledPrinters() As Object
        ' The collection holds printer names; GetPrinterCount gives 0 when no printer is
        ' installed.
        Return Printing.PrinterSettings.InstalledPrinters
    End Function
    Friend Function GetPrinterCount(ByVal a As Object) As Integer
        Return DirectCast(a, Printing.PrinterSettings.StringCollection).Count
    End Function
    Friend Function ReplaceString(ByVal a As Object, ByVal b As Object, ByVal e As Object) As Object
        ' String.Replace is case-sensitive and replaces every match, unlike ReplaceText, which
        ' takes a CompareMethod.
        Return DirectCast(a, String).Replace(DirectCast(b, String), DirectCast(e, String))
    End Function
    Friend Function GetStringLength(ByVal a As Object) As Integer
        Return DirectCast(a, String).Length
    End Function
    Friend Function GetCharAt(ByVal a As Object, ByVal b As Integer) As Char
        ' The index is 0-based, unlike Mid; an index past the end throws IndexOutOfRangeException.
        Return DirectCast(a, String)(b)
    End Function
    Friend Function MaxInteger(ByVal a As Integer, ByVal b As Integer) As Integer
        Return Math.Max(a, b)
    End Function
    Friend Function ListToArray(ByVal a As Object) As Object
        Return DirectCast(a, List(Of String)).ToArray()
    End Function
    Friend Function OpenUrlStream(ByVal a As Object, ByVal b As Object) As Object
        Return DirectCast(a, WebClient).OpenRead(DirectCast(b, String))
    End Function
    Friend Function ReaderReadToEnd(ByVal a As Object) As Object
        Return DirectCast(a, StreamReader).ReadToEnd()
    End Function
    Friend Function PathGetDirectoryName(ByVal a As Object) As Object
        ' Example: "C:\a\b.txt" gives "C:\a"; a root such as "C:\" gives Nothing.
        Return Path.GetDirectoryName(DirectCast(a, String))
    End Function
    Friend Function PathGetExtension(ByVal a As Object) As Object
        ' The extension keeps its dot, e.g. ".txt", and is "" when the name has none.
        Return Path.GetExtension(DirectCast(a, String))
    End Function
End Module
End Namespace

''' <summary>The USB drives (U盘) of this computer, and the serial number of the disk behind one of them.</summary>
Public Class USClass
    Public Function GetAllUsbDrive() As Object
        ' Only drives reporting DriveType.Removable are kept, and names such as "E:\" are trimmed
        ' to "E:".
        Return IO.DriveInfo.GetDrives().Where(Function(d) d.DriveType = IO.DriveType.Removable).Select(Function(d) d.Name.TrimEnd("\"c)).ToArray()
    End Function

    Public Function getSNDLetter(ByVal letter As String) As Object
        Return YDClass.getSNDLetter(letter)
    End Function
End Class

''' <summary>The serial number of the disk (硬盘) that holds a drive letter such as "C:", read through WMI.</summary>
Public Class YDClass
    ''' <summary>
    ''' Only the first character of letter is used, so "E", "E:" and "E:\" give the same query. The
    ''' first query finds the partitions behind the logical disk, and the second finds the physical
    ''' drive behind a partition.
    ''' </summary>
    Public Shared Function getSNDLetter(ByVal letter As String) As Object
        For Each part As ManagementObject In New ManagementObjectSearcher("ASSOCIATORS OF {Win32_LogicalDisk.DeviceID='" & Left(letter, 1) & ":'} WHERE AssocClass=Win32_LogicalDiskToPartition").Get()
            For Each disk As ManagementObject In New ManagementObjectSearcher("ASSOCIATORS OF {Win32_DiskPartition.DeviceID='" & CStr(part("DeviceID")) & "'} WHERE AssocClass=Win32_DiskDriveToDiskPartition").Get()
                ' Returns from inside both loops, so the serial of the first disk found wins; Trim
                ' removes padding, and a missing SerialNumber becomes "".
                Return Trim(CStr(disk("SerialNumber")))
            Next
        Next
        ' Reached when WMI finds no partition or disk, e.g. for a network drive.
        Return ""
    End Function
End Class
