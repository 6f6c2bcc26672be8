' Shared helpers for a WinForms data application. The conversion helpers accept Nothing, DBNull,
' empty strings and bad input without throwing, returning zero, False or an empty string instead.
' Other helpers read text, named query blocks and icons embedded in the entry assembly, flatten
' control trees and find controls by Tag, and reshape DataTables into grids. Thin Win32 GDI and
' ODBC wrappers read screen DPI and list DSNs. CreateControlsList builds the flat list that
' GetControlByTag and ShowLookup later search. Each database helper opens its own Database.DBase,
' runs one statement and closes it, so no connection is kept between calls.
Imports System.IO
Imports System.Text
Imports System.Reflection
Imports System.Runtime.InteropServices

Namespace Utils
Public Module Utils

    <DllImport("kernel32.dll", EntryPoint:="GetVolumeInformation")>
    Public Function GetVolumeInformation(ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As String, ByVal nVolumeNameSize As Integer, ByRef lpVolumeSerialNumber As Integer, ByRef lpMaximumComponentLength As Integer, ByRef lpFileSystemFlags As Integer, ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Integer) As Boolean
    End Function

    Const LOGPIXELSX = 88    'logical pixels/inch in X
    Const LOGPIXELSY = 90    'logical pixels/inch in Y

    <DllImport("gdi32.dll", EntryPoint:="GetDeviceCaps")>
    Private Function GetDeviceCaps(ByVal hDC As IntPtr, ByVal nIndex As Integer) As Integer
    End Function

    <DllImport("gdi32.dll", EntryPoint:="DeleteDC")>
    Private Function DeleteDC(ByVal hDC As IntPtr) As Integer
    End Function

    <DllImport("gdi32.dll", EntryPoint:="CreateDC")>
    Private Function CreateDC(ByVal lpDriverName As String, ByVal lpDeviceName As String, ByVal lpOutput As String, ByVal lpInitData As String) As IntPtr
    End Function


    ''' <summary>
    ''' Depth-first walk that appends to MyList without clearing it first. A control is kept only if
    ''' it has a Name or is a ToolStripComboBox, matched by type name. An unnamed control is skipped
    ''' together with all of its children.
    ''' </summary>
    Public Sub CreateControlsList(ByVal Value As Control, ByRef MyList As List(Of Control))
        Dim ctrl As Control
        For Each ctrl In Value.Controls
            If ctrl.Name <> String.Empty Or ctrl.GetType.Name = "ToolStripComboBox" Then
                MyList.Add(ctrl)
                If ctrl.Controls.Count > 0 Then
                    CreateControlsList(ctrl, MyList)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the absolute value as a Double. Empty strings, Nothing and DBNull give 0, and so
    ''' does any value CDbl rejects: "-3.5" gives 3.5, while "abc" throws inside the Try and gives
    ''' 0.
    ''' </summary>
    Public Function AbsEx(ByVal Value As Object) As Double

        Dim Res As Double

        Try
            If TypeOf Value Is String Then
                If Value = String.Empty Then
                    Res = 0
                    Return Res
                End If
            End If

            If Value Is Nothing Or Value Is DBNull.Value Then
                Res = 0
                Return Res
            End If

            If Not Value Is Nothing And Not Value Is System.DBNull.Value Then
                Res = Math.Abs(CDbl(Value))
                Return Res
            End If
        Catch x As Exception
            Res = 0
        End Try

        Return Res

    End Function

    ''' <summary>
    ''' CBool accepts Booleans, numbers (non-zero is True) and "True"/"False" strings. Anything it
    ''' cannot convert, such as "yes", lands in the Catch and yields False, the same as Nothing,
    ''' DBNull or "".
    ''' </summary>
    Public Function CBoolEx(ByVal Value As Object) As Boolean

        Dim Res As Boolean

        Try
            If TypeOf Value Is String Then
                If Value = String.Empty Then
                    Res = False
                    Return Res
                End If
            End If

            If Value Is Nothing Or Value Is DBNull.Value Then
                Res = False
                Return Res
            End If

            If Not Value Is Nothing And Not Value Is System.DBNull.Value Then
                Res = CBool(Value)
                Return Res
            End If
        Catch x As Exception
            Res = False
        End Try

        Return Res

    End Function

    Public Function GetLibraryVersion() As String

        Dim asm As Assembly = Assembly.GetExecutingAssembly()
        Dim version As Version = asm.GetName().Version
        Return version.Major.ToString() + "." + version.Minor.ToString() + "." + version.Build.ToString()

    End Function

    ''' <summary>
    ''' Nothing and DBNull both map to String.Empty, so callers never receive Nothing.
    ''' </summary>
    Public Function CStrEx(ByVal Value As Object) As String

        Dim Res As String = String.Empty

        Try

            If Not Value Is Nothing And Not Value Is System.DBNull.Value Then
                Res = CStr(Value)
                Return Res
            End If

            If Value Is Nothing Or Value Is DBNull.Value Then
                Res = String.Empty
                Return Res
            End If

        Catch x As Exception
            Res = String.Empty
        End Try

        Return Res

    End Function

    ''' <summary>
    ''' CLng rounds halves to even, so "2.5" gives 2 and "3.5" gives 4. Overflow or unparsable input
    ''' is caught and returns 0.
    ''' </summary>
    Public Function CLngEx(ByVal Value As Object) As Long

        Dim Res As Long

        Try
            If TypeOf Value Is String Then
                If Value = String.Empty Then
                    Res = 0
                    Return Res
                End If
            End If

            If Value Is Nothing Or Value Is DBNull.Value Then
                Res = 0
                Return Res
            End If

            If Not Value Is Nothing And Not Value Is System.DBNull.Value Then
                Res = CLng(Value)
                Return Res
            End If
        Catch x As Exception
            Res = 0
        End Try

        Return Res

    End Function

    ''' <summary>
    ''' Same null, empty and failure handling as AbsEx, but the sign is kept.
    ''' </summary>
    Public Function CDblEx(ByVal Value As Object) As Double

        Dim Res As Double

        Try
            If TypeOf Value Is String Then
                If Value = String.Empty Then
                    Res = 0
                    Return Res
                End If
            End If

            If Value Is Nothing Or Value Is DBNull.Value Then
                Res = 0
                Return Res
            End If

            If Not Value Is Nothing And Not Value Is System.DBNull.Value Then
                Res = CDbl(Value)
                Return Res
            End If
        Catch x As Exception
            Res = 0
        End Try

        Return Res

    End Function

    ''' <summary>
    ''' Values outside the Integer range, such as "3000000000", overflow inside CInt and come back
    ''' as 0.
    ''' </summary>
    Public Function CIntEx(ByVal Value As Object) As Integer

        Dim Res As Integer

        Try
            If TypeOf Value Is String Then
                If Value = String.Empty Then
                    Res = 0
                    Return Res
                End If
            End If

            If Value Is Nothing Or Value Is DBNull.Value Then
                Res = 0
                Return Res
            End If

            If Not Value Is Nothing And Not Value Is System.DBNull.Value Then
                Res = CInt(Value)
                Return Res
            End If
        Catch x As Exception
            Res = 0
        End Try

        Return Res

    End Function

    ''' <summary>
    ''' The resource name is the entry assembly's name plus "." plus FileName, so the file must be
    ''' embedded in the executable, not in this library. A missing resource makes
    ''' GetManifestResourceStream return Nothing, the StreamReader constructor then throws, and the
    ''' method returns an empty string.
    ''' </summary>
    Public Function GetEmbeddedFile(ByVal FileName As String) As String

        Dim FileContents As String
        Dim ResStream As Stream
        Dim BinReader As StreamReader
        Dim AssemblyName As String
        Dim thisAssembly As Assembly

        Try
            thisAssembly = Assembly.GetEntryAssembly
            AssemblyName = thisAssembly.GetName.Name
            ResStream = thisAssembly.GetManifestResourceStream(AssemblyName & "." & FileName)
            ' Encoding.Default decodes with the system's current ANSI code page, so the embedded
            ' files must be saved in that encoding.
            BinReader = New StreamReader(ResStream, Encoding.Default)
            FileContents = BinReader.ReadToEnd
            BinReader.Close()
            ResStream.Close()
        Catch ex As Exception
            FileContents = String.Empty
        End Try

        Return FileContents

    End Function

    ''' <summary>
    ''' Looks for "&lt;AssemblyName&gt;.&lt;FileName&gt;.ico" in the entry assembly. Any failure
    ''' falls back to Resources2.ProgramIcon, so a usable image is always produced, converted from
    ''' the icon to a bitmap.
    ''' </summary>
    Public Function GetEmbeddedImage(ByVal FileName As String) As Image

        Dim ResStream As Icon
        Dim AssemblyName As String
        Dim thisAssembly As Assembly

        Try
            thisAssembly = Assembly.GetEntryAssembly
            AssemblyName = thisAssembly.GetName.Name
            ResStream = New Icon(thisAssembly.GetManifestResourceStream(AssemblyName & "." & FileName & ".ico"))
        Catch ex As Exception
            ResStream = Resources2.ProgramIcon
        End Try

        Return ResStream.ToBitmap

    End Function

    ''' <summary>
    ''' Pulls one query out of an embedded file that holds blocks delimited by [BEGIN-name] and
    ''' [END-name] marker lines. Returns empty if either marker is missing or the file could not be
    ''' read.
    ''' </summary>
    Public Function GetEmbeddedQuery(ByVal FileName As String, ByVal QueryName As String) As String

        Dim res As String
        Dim i, p As Integer
        Dim s As String

        res = GetEmbeddedFile(FileName)

        s = "[BEGIN-" + QueryName + "]"
        If res.IndexOf(s) < 0 Then Return String.Empty
        ' The +2 here and the -2 below skip a two-character CRLF line break after the begin marker
        ' and before the end marker. For "[BEGIN-Q]\r\nSELECT 1\r\n[END-Q]", p = 0+9+2 = 11 and i
        ' = 21-2 = 19, so Substring(11, 8) gives "SELECT 1".
        p = res.IndexOf(s) + s.Length + 2

        s = "[END-" + QueryName + "]"
        If res.IndexOf(s) < 0 Then Return String.Empty
        i = res.IndexOf(s) - 2

        s = res.Substring(p, i - p)

        Return s

    End Function

    ''' <summary>
    ''' Scans the whole list without stopping early, so when several controls share the Tag, the
    ''' last one wins. Returns Nothing if none match. A non-empty Name narrows the search to
    ''' controls whose Name contains it as a substring.
    ''' </summary>
    Public Function GetControlByTag(ByVal CtrlList As List(Of Control), ByVal Tag As String, Optional ByVal Name As String = "") As Control

        Dim Ctrl As Control
        Dim Res As Control = Nothing

        Dim i As Integer
        For i = 0 To CtrlList.Count - 1
            Ctrl = CtrlList(i)
            If Name = String.Empty Then
                ' Tag is an Object, so this is a late-bound comparison with the string.
                If Ctrl.Tag = Tag Then
                    Res = Ctrl
                End If
            Else
                If Ctrl.Name.Contains(Name) Then
                    If Ctrl.Tag = Tag Then
                        Res = Ctrl
                    End If
                End If
            End If
        Next

        Return Res

    End Function

    ''' <summary>
    ''' Opens a device context for the whole display, reads the horizontal and vertical logical
    ''' pixels per inch, then deletes the DC so the GDI handle is not leaked.
    ''' </summary>
    Public Sub GetCurrentDPI(ByRef DPI_X As Integer, ByRef DPI_Y As Integer)
        Dim hDC As IntPtr
        hDC = CreateDC("DISPLAY", Nothing, Nothing, Nothing)
        DPI_X = GetDeviceCaps(hDC, LOGPIXELSX)
        DPI_Y = GetDeviceCaps(hDC, LOGPIXELSY)
        DeleteDC(hDC)
    End Sub

    Private Declare Function SQLAllocEnv Lib "odbc32.dll" ( _
        ByRef env As IntPtr) As Short
    Private Declare Function SQLDataSources Lib "odbc32.dll" _
    (ByVal WindowHandle As IntPtr, _
        ByVal Direction As Short, _
        <MarshalAs(UnmanagedType.VBByRefStr)> ByRef DSNBuffer As String, _
        ByVal DSNBufferLength As Short, _
        ByRef DSNLength As Short, _
        <MarshalAs(UnmanagedType.VBByRefStr)> ByRef DESCBuffer As String, _
        ByVal DESCBufferLength As Short, _
        ByRef DESCLength As Short) As Short

    Private Declare Function SQLFreeHandle Lib "odbc32.dll" ( _
            ByVal handleType As Short, _
            ByVal Handle As IntPtr) As Short


    ''' <summary>
    ''' Lists ODBC data source names. Direction 1 is SQL_FETCH_NEXT, and return codes 0 and 1 are
    ''' SQL_SUCCESS and SQL_SUCCESS_WITH_INFO. The loop stops on any other code, such as SQL_NO_DATA
    ''' after the last DSN.
    ''' </summary>
    Public Function GetDataSourceNameList() As List(Of String)

        Dim res As Short = 0
        Dim desc As String
        Dim hEnv As IntPtr
        Dim nRet As Integer
        Dim DSNLength As Short
        Dim DESCLength As Short
        Dim buf As String
        Dim MyConnectionString As String
        Dim MyList As New List(Of String)

        nRet = SQLAllocEnv(hEnv)
        If nRet = 0 Or nRet = 1 Then
            Do While res = 0 Or res = 1
                ' The buffers are refilled with 1024 spaces on every pass because SQLDataSources
                ' writes into them in place. DSNLength then tells how many characters are real.
                desc = Space(1024)
                MyConnectionString = Space(1024)
                res = SQLDataSources(hEnv, 1, desc, 1024, DSNLength, MyConnectionString, 1024, DESCLength)

                buf = desc.Substring(0, DSNLength)

                If (res = 0 Or res = 1) And buf <> String.Empty Then
                    MyList.Add(buf)
                End If

            Loop
            ' Handle type 1 is SQL_HANDLE_ENV, which releases the environment allocated by
            ' SQLAllocEnv.
            SQLFreeHandle(1, hEnv)
            hEnv = IntPtr.Zero
        End If

        Return MyList

    End Function

    ''' <summary>
    ''' Same enumeration as GetDataSourceNameList, but each entry is "DSN | description". In ODBC,
    ''' the description is the driver's name, for example "Sales | SQL Server".
    ''' </summary>
    Public Function GetDataSourceNameDriverList() As List(Of String)

        Dim res As Short = 0
        Dim DSN As String
        Dim desc As String
        Dim hEnv As IntPtr
        Dim nRet As Integer
        Dim DSNLength As Short
        Dim DESCLength As Short
        Dim buf As String
        Dim MyConnectionString As String
        Dim MyList As New List(Of String)

        nRet = SQLAllocEnv(hEnv)
        If nRet = 0 Or nRet = 1 Then
            Do While res = 0 Or res = 1
                desc = Space(1024)
                MyConnectionString = Space(1024)
                res = SQLDataSources(hEnv, 1, desc, 1024, DSNLength, MyConnectionString, 1024, DESCLength)
                DSN = desc.Substring(0, DSNLength)
                buf = MyConnectionString.Substring(0, DESCLength)
                If (res = 0 Or res = 1) And DSN <> String.Empty Then
                    MyList.Add(DSN + " | " + buf)
                End If

            Loop
            SQLFreeHandle(1, hEnv)
            hEnv = IntPtr.Zero
        End If

        Return MyList

    End Function

    ''' <summary>
    ''' Returns the machine-wide application data folder, which is shared by all users rather than
    ''' per-user.
    ''' </summary>
    Public Function GetApplicationDataFolder() As String
        Return System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
    End Function

    ''' <summary>
    ''' Returns Nothing, not an empty table, for an empty array, so callers must check for it. The
    ''' result has the source table's schema, and every copied row is in the Added state.
    ''' </summary>
    Public Function RowsToTable(ByVal rows() As DataRow) As DataTable

        If rows.Length = 0 Then
            Return Nothing
        End If

        Dim t As DataTable = rows(0).Table.Clone()

        Dim r1 As DataRow
        For Each r As DataRow In rows
            r1 = t.NewRow()
            r1.ItemArray = r.ItemArray
            t.Rows.Add(r1)
        Next

        Return t

    End Function

    ''' <summary>
    ''' Filters with a DataTable.Select expression, then sorts with a DataView.Sort string such as
    ''' "Name ASC, Date DESC". The sorted rows are copied into a new table so that its physical row
    ''' order follows the sort. When nothing matches, a schema-only clone is returned, unlike
    ''' RowsToTable.
    ''' </summary>
    Public Function TableSelectOrderBy(ByVal SourceTable As DataTable, ByVal Query As String, ByVal OrderBy As String) As DataTable

        Dim res() As DataRow = SourceTable.Select(Query)

        If res.Length = 0 Then
            Return SourceTable.Clone
        End If

        Dim r As DataRow
        Dim c As DataColumn
        Dim mView As DataView

        Dim tOrdered As DataTable = SourceTable.Clone
        Dim tselect As DataTable = SourceTable.Clone

        For Each r In res
            Dim r1 As DataRow = tOrdered.NewRow()
            r1.ItemArray = r.ItemArray
            tOrdered.Rows.Add(r1)
        Next

        ' Sorting needs a DataView; the loop below copies column by column in view order to turn
        ' that view back into an ordered table.
        mView = New DataView(tOrdered)
        mView.Sort = OrderBy

        For Each rr As DataRowView In mView
            r = tselect.NewRow
            For Each c In tselect.Columns
                r(c.ColumnName) = rr(c.ColumnName)
            Next
            tselect.Rows.Add(r)
        Next

        Return tselect

    End Function

    ''' <summary>
    ''' Clearing the columns before binding makes the grid regenerate its columns from dt. The loop
    ''' then relies on grid column i matching dt column i by position.
    ''' </summary>
    Public Sub FillGrid(ByRef Grid As DataGridView, ByRef dt As DataTable)

        Dim i As Integer

        Grid.SuspendLayout()
        Grid.Columns.Clear()
        Grid.DataSource = dt

        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).HeaderText = dt.Columns(i).Caption
            Select Case dt.Columns(i).DataType.ToString
                ' Numeric types are right-aligned, DateTime is centred, and every other type is
                ' left-aligned. Types are matched by their full name strings.
                Case "System.Decimal", "System.Int64", "System.Int32", "System.Int16", "System.Byte", "System.Double", "System.Single"
                    Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Case "System.DateTime"
                    Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                Case Else
                    Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End Select
        Next

        Grid.ResumeLayout()


    End Sub

    ''' <summary>
    ''' Shows a wait cursor while the export runs and restores the arrow on both exit paths. Returns
    ''' False only when the Excel object fails to start.
    ''' </summary>
    Public Function ExcelExportFromDataTable(ByVal dt As DataTable) As Boolean

        Dim oXlsExporter As Office.ExcelObject = New Office.ExcelObject()
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
        If oXlsExporter.Start = False Then
            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Arrow
            Return False
        End If

        oXlsExporter.Export(dt, 1, 1)
        oXlsExporter.Show()

        oXlsExporter = Nothing
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Arrow

        Return True

    End Function

    ''' <summary>
    ''' Decides design time by the host process's executable name, compared in lower case against
    ''' the two Visual Studio IDE hosts.
    ''' </summary>
    Public Function IsDesignTime() As Boolean
        Dim currentApplication = Path.GetFileName(System.Diagnostics.Process.GetCurrentProcess.MainModule.FileName).ToLower
        Dim external_condition As Boolean = currentApplication = "devenv.exe"
        Dim vb_condition As Boolean = currentApplication = "vbexpress.exe"
        Return external_condition Or vb_condition
    End Function

    ''' <summary>
    ''' Runs a statement that returns no rows against the application's default DbEnv. FillSchema is
    ''' turned off because no schema is needed for the result.
    ''' </summary>
    Public Sub ExecuteQuery(ByVal sql As String)
        Dim db As Database.DBase = New Database.DBase
        db.Start(ApplicationData.DbEnv)
        db.FillSchema = False
        db.Execute(sql)
        db.CloseDb()
        db = Nothing
    End Sub

    Public Sub ExecuteQuery(ByVal Env As Database.DBaseEnv, ByVal sql As String)
        Dim db As Database.DBase = New Database.DBase
        db.Start(Env)
        db.FillSchema = False
        db.Execute(sql)
        db.CloseDb()
        db = Nothing
    End Sub

    ''' <summary>
    ''' Opens the lookup dialog modally, then writes the chosen Code into the control tagged b.Field
    ''' (a TextBoxEx or NumberBox). The chosen Descr goes into the control tagged "lb" plus the
    ''' field, so Field "CustId" pairs with the label tagged "lbCustId". Closing the dialog with no
    ''' choice clears both.
    ''' </summary>
    Public Sub ShowLookup(ByRef CtrlList As List(Of Control), ByRef b As Controls.ButtonEx, ByVal sql As String)

        Dim Ctrl As Control
        Dim tb As Controls.TextBoxEx
        Dim num As Controls.NumberBox
        Dim lb As Controls.LabelEx

        Dim frm As Forms.Lookup = New Forms.Lookup
        frm.Sql = sql
        frm.ShowDialog()

        Ctrl = GetControlByTag(CtrlList, b.Field, String.Empty)
        If TypeOf Ctrl Is Controls.TextBoxEx Then
            tb = Ctrl
            If frm.Code <> String.Empty Then
                tb.Text = frm.Code
            Else
                tb.Text = String.Empty
            End If
        End If

        If TypeOf Ctrl Is Controls.NumberBox Then
            num = Ctrl
            If frm.Code <> String.Empty Then
                num.Text = frm.Code
            Else
                num.Text = String.Empty
            End If
        End If

        Ctrl = GetControlByTag(CtrlList, "lb" + b.Field, String.Empty)
        If Not Ctrl Is Nothing Then
            ' The control tagged "lb"+Field must be a LabelEx, or this assignment fails.
            lb = Ctrl
            If frm.Descr <> String.Empty Then
                lb.Text = frm.Descr
            Else
                lb.Text = String.Empty
            End If
        End If

        ' Disposed explicitly because a form shown with ShowDialog is not disposed when it closes,
        ' and its Code and Descr must be read first.
        frm.Dispose()

    End Sub

    Public Function GetItem(ByVal sql As String) As String
        Return GetItem(Digital.ApplicationData.DbEnv, sql)
    End Function

    ''' <summary>
    ''' The query must name its result column "value", for example "SELECT name AS value FROM ...".
    ''' Only the current row is read, and no rows gives an empty string.
    ''' </summary>
    Public Function GetItem(ByVal Env As Database.DBaseEnv, ByVal sql As String) As String
        Dim res As String
        Dim db As Database.DBase = New Database.DBase
        db.Start(Env)
        db.FillSchema = False
        db.SQL(sql)

        If db.Rows > 0 Then
            res = db.GetValue("value")
        Else
            res = String.Empty
        End If

        db.CloseDb()
        db = Nothing

        Return res

    End Function

    ''' <summary>
    ''' An IntPtr of 8 bytes means the current process runs as 64-bit. This says nothing about the
    ''' operating system.
    ''' </summary>
    Public Function Is64bit() As Boolean
        If Marshal.SizeOf(GetType(IntPtr)) = 8 Then
            Return True
        Else
            Return False
        End If
    End Function

End Module
End Namespace
