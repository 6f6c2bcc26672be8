Imports System.Text.RegularExpressions
Imports System.IO
Imports Digital

''' <summary>
''' Fills a text template held in dw by replacing the tokens found by a regular expression. The
''' values come from the primary DBase cursor, from single-value lookup queries, from today's date,
''' or from a secondary DBase cursor that holds detail rows. A caller sets the template with
''' SetResultText and the primary cursor with SetDatabase, and may also set the code and the
''' alternate flag. It then calls BuildResultTable, which runs EvalString once per primary row while
''' advancing that cursor, and stores the filled text as the only row of the result table. Tokens
''' that resolve to no known type and no primary field are listed in the missing-fields text.
''' </summary>
Public NotInheritable Class ReportBuilder

    ''' <summary>
    ''' Template text. EvalString rewrites it in place on every pass, so after BuildResultTable it
    ''' holds the filled result that GetResultText, GetOutput and the result table expose.
    ''' </summary>
    Private dw As String
    ''' <summary>
    ''' Collects the field names that tokens asked for but the primary cursor lacks, each followed
    ''' by a separator. It is cleared at the start of BuildResultTable.
    ''' </summary>
    Private faltantes As String
    ''' <summary>
    ''' SQL of the last query run on dbSeg. Later tokens that need the same detail rows rewind the
    ''' cursor instead of querying again.
    ''' </summary>
    Private segsql As String
    ''' <summary>
    ''' Code spliced into several lookup queries in EvalString, set through SetCurrentCode.
    ''' </summary>
    Private segfrom As String
    Private error_execute As String
    ''' <summary>
    ''' Chooses which of two query forms EvalString uses for one lookup token.
    ''' </summary>
    Private excepcion As Boolean
    Private dt As DataTable
    Private dbPri As Database.DBase
    Private dbSeg As Database.DBase


    ''' <summary>
    ''' Builds a base report with 0.7 margins on every side. The paper kind is set only when formato
    ''' equals one of the two recognised values; otherwise the report keeps its default.
    ''' </summary>
    Public Function CreateReport(ByVal formato As String) As DataDynamics.ActiveReports.ActiveReport3

        Dim rep As New RptBase
        Select Case formato
            Case StringTable.Resolve(-1070157308)
                rep.PageSettings.PaperKind = Printing.PaperKind.A4
            Case StringTable.Resolve(-1070157251)
                rep.PageSettings.PaperKind = Printing.PaperKind.Letter
        End Select

        rep.PageSettings.Margins.Top = 0.7
        rep.PageSettings.Margins.Left = 0.7
        rep.PageSettings.Margins.Right = 0.7
        rep.PageSettings.Margins.Bottom = 0.7

        Return rep

    End Function

    ''' <summary>
    ''' Returns the whole file content. On any failure it returns an empty string and keeps the
    ''' message for GetErrorMessage, so an empty result alone does not tell a failure from an empty
    ''' file.
    ''' </summary>
    Public Function ReadFileText(ByVal fileName As String) As String
        Try

            Dim reader As New StreamReader(fileName)
            ReadFileText = reader.ReadToEnd
            reader.Close()
            reader.Dispose()

        Catch ex As Exception
            ReadFileText = String.Empty
            error_execute = ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Processes each token match found in dw. The three characters after the first one select the
    ''' token type. Each handled type replaces the token and sets error_value, so the generic field
    ''' lookup at the end is skipped. The matches come from the text as it was before this pass, but
    ''' each Replace acts on the current dw. Every occurrence of an identical token is therefore
    ''' replaced at once.
    ''' </summary>
    Private Sub EvalString()

        Dim tipo As String
        Dim campo As String
        Dim error_value As Boolean
        Dim num As Int32
        Dim n As Int32
        Dim colection As MatchCollection
        Dim ss As String
        Dim sql As String
        Dim aux As String
        Dim help As LookupTables


        help = New LookupTables

        colection = Regex.Matches(dw, StringTable.Resolve(-1070157270))
        For Each stam As Match In colection
            error_value = False
            ss = stam.Value

            ' A match shorter than 4 characters has no type code. It is reported and marked as
            ' handled, so no field lookup is tried for it.
            If ss.Length < 4 Then
                AppHelper.ShowFormattedMessage(StringTable.Resolve(-1070157224) & ss, MsgBoxStyle.Exclamation, StringTable.Resolve(-1070178145), New String() {})
                tipo = String.Empty
                error_value = True
            Else
                tipo = stam.Value.Substring(1, 3)
            End If

            aux = String.Empty
            ' Handled types fall into groups: formatted values from the current primary row,
            ' single values from lookup queries through GetItem, parts of today's date,
            ' row-indexed tokens, and detail tokens served from dbSeg.
            Select Case tipo
                Case StringTable.Resolve(-1070157160)
                    aux = dbPri.GetValue(StringTable.Resolve(-1070157166))
                    dw = dw.Replace(stam.Value, Format(Utils.Utils.CDblEx(aux), StringTable.Resolve(-1070157171)))
                    error_value = True
                Case StringTable.Resolve(-1070157127)
                    aux = dbPri.GetValue(StringTable.Resolve(-1070157133))
                    dw = dw.Replace(stam.Value, Format(Utils.Utils.CDblEx(aux), StringTable.Resolve(-1070157171)))
                    error_value = True
                Case StringTable.Resolve(-1070157138)
                    ' excepcion picks between two query forms for this value. Both append a value
                    ' read from the current primary row.
                    If Not excepcion Then
                        sql = StringTable.Resolve(-1070157096) & dbPri.GetValue(StringTable.Resolve(-1070154492))
                    Else
                        sql = StringTable.Resolve(-1070154433) & dbPri.GetValue(StringTable.Resolve(-1070154341))
                    End If
                    aux = Utils.Utils.GetItem(sql)
                    dw = dw.Replace(stam.Value, Format(Utils.Utils.CDblEx(aux), StringTable.Resolve(-1070157171)))
                    error_value = True
                Case StringTable.Resolve(-1070154346)
                    sql = StringTable.Resolve(-1070154368) & dbPri.GetValue(StringTable.Resolve(-1070170979))
                    aux = Utils.Utils.GetItem(sql)
                    ' Unlike the cases around it, this result is inserted as an integer without a
                    ' number format.
                    dw = dw.Replace(stam.Value, Utils.Utils.CIntEx(aux))
                    error_value = True
                Case StringTable.Resolve(-1070154297)
                    sql = StringTable.Resolve(-1070154255) & segfrom & StringTable.Resolve(-1070154704) & dbPri.GetValue(StringTable.Resolve(-1070154717))
                    aux = Utils.Utils.GetItem(sql)
                    dw = dw.Replace(stam.Value, Format(Utils.Utils.CDblEx(aux), StringTable.Resolve(-1070157171)))
                    error_value = True
                Case StringTable.Resolve(-1070154658)
                    sql = StringTable.Resolve(-1070154680) & segfrom & StringTable.Resolve(-1070154704) & dbPri.GetValue(StringTable.Resolve(-1070154717))
                    aux = Utils.Utils.GetItem(sql)
                    dw = dw.Replace(stam.Value, Format(Utils.Utils.CDblEx(aux), StringTable.Resolve(-1070157171)))
                    error_value = True
                Case StringTable.Resolve(-1070154601)
                    sql = StringTable.Resolve(-1070154623) & segfrom & StringTable.Resolve(-1070154704) & dbPri.GetValue(StringTable.Resolve(-1070154717))
                    aux = Utils.Utils.GetItem(sql)
                    dw = dw.Replace(stam.Value, Format(Utils.Utils.CDblEx(aux), StringTable.Resolve(-1070157171)))
                    error_value = True
                Case StringTable.Resolve(-1070154560)
                    sql = StringTable.Resolve(-1070154623) & segfrom & StringTable.Resolve(-1070154502) & dbPri.GetValue(StringTable.Resolve(-1070154492))
                    aux = Utils.Utils.GetItem(sql)
                    dw = dw.Replace(stam.Value, Format(Utils.Utils.CDblEx(aux), StringTable.Resolve(-1070157171)))
                    error_value = True
                Case StringTable.Resolve(-1070153958)
                    sql = StringTable.Resolve(-1070154255) & segfrom & StringTable.Resolve(-1070153964) & dbPri.GetValue(StringTable.Resolve(-1070154492))
                    aux = Utils.Utils.GetItem(sql)
                    dw = dw.Replace(stam.Value, Format(Utils.Utils.CDblEx(aux), StringTable.Resolve(-1070157171)))
                    error_value = True
                Case StringTable.Resolve(-1070153932)
                    ' Date tokens use the machine's current date, not data from the cursor.
                    dw = dw.Replace(stam.Value, Format(Today.Day, StringTable.Resolve(-1070177940)))
                    error_value = True
                Case StringTable.Resolve(-1070153938)
                    dw = dw.Replace(stam.Value, Format(Today.Month, StringTable.Resolve(-1070177940)))
                    error_value = True
                Case StringTable.Resolve(-1070153896)
                    dw = dw.Replace(stam.Value, MonthName(CInt(dbPri.GetValue(StringTable.Resolve(-1070153902)))))
                    error_value = True
                Case StringTable.Resolve(-1070153907)
                    dw = dw.Replace(stam.Value, CStr(Today.Year))
                    error_value = True

                Case StringTable.Resolve(-1070153913)
                    dw = dw.Replace(stam.Value, help.NumberToWords(Today.Day))
                    error_value = True
                Case StringTable.Resolve(-1070153871)
                    dw = dw.Replace(stam.Value, help.NumberToWords(Today.Year))
                    error_value = True
                Case StringTable.Resolve(-1070153877)
                    ' Row-indexed token. The characters from position 4 up to, but not including,
                    ' the last one give a 1-based row number. For an 8-character match,
                    ' Substring(4, 3) takes characters 4 to 6; a value of 3 becomes num 2.
                    num = CInt(stam.Value.Substring(4, stam.Value.Length - 5))
                    num = num - 1
                    ' The token is filled only on the pass where the primary cursor's bookmark
                    ' equals num. The text replaced is rebuilt from the bookmark plus 1, so it
                    ' matches the token only when the number is written that way in the template.
                    If num = dbPri.GetBookmark Then
                        ss = StringTable.Resolve(-1070153883) & (dbPri.GetBookmark + 1).ToString & StringTable.Resolve(-1070153840)
                        dw = dw.Replace(ss, dbPri.GetValue(StringTable.Resolve(-1070153848)))
                    Else
                        ' A row number at or past the primary row count can never match, so that
                        ' token is removed. Tokens for rows not yet reached are left for a later
                        ' pass.
                        If num >= dbPri.Rows Then
                            dw = dw.Replace(stam.Value, String.Empty)
                        End If
                    End If
                    error_value = True
                Case StringTable.Resolve(-1070153853)
                    num = CInt(stam.Value.Substring(4, stam.Value.Length - 5))
                    num = num - 1
                    If num = dbPri.GetBookmark Then
                        ss = StringTable.Resolve(-1070153795) & (dbPri.GetBookmark + 1).ToString & StringTable.Resolve(-1070153840)
                        aux = Utils.Utils.CDblEx(dbPri.GetValue(StringTable.Resolve(-1070153816))).ToString(StringTable.Resolve(-1070153821))
                        ' Left-pads the formatted amount to 8 characters so that columns line up.
                        ' "12.50" gets 3 leading spaces; longer values are left as they are.
                        If aux.Length < 8 Then
                            aux = Space(8 - aux.Length) & aux
                        End If
                        dw = dw.Replace(ss, aux)
                    Else
                        If num >= dbPri.Rows Then
                            dw = dw.Replace(stam.Value, String.Empty)
                        End If
                    End If
                    error_value = True
                Case StringTable.Resolve(-1070153775)
                    num = CInt(stam.Value.Substring(4, stam.Value.Length - 5))
                    num = num - 1
                    If num = dbPri.GetBookmark Then
                        ss = StringTable.Resolve(-1070153781) & (dbPri.GetBookmark + 1).ToString & StringTable.Resolve(-1070153840)
                        dw = dw.Replace(ss, Utils.Utils.CDblEx(dbPri.GetValue(StringTable.Resolve(-1070153786))).ToString(StringTable.Resolve(-1070153821)))
                    Else
                        If num >= dbPri.Rows Then
                            dw = dw.Replace(stam.Value, String.Empty)
                        End If
                    End If
                    error_value = True
                Case StringTable.Resolve(-1070153743)
                    num = CInt(stam.Value.Substring(4, stam.Value.Length - 5))
                    num = num - 1
                    If num = dbPri.GetBookmark Then
                        ss = StringTable.Resolve(-1070153749) & (dbPri.GetBookmark + 1).ToString & StringTable.Resolve(-1070153840)
                        dw = dw.Replace(ss, Utils.Utils.CDblEx(dbPri.GetValue(StringTable.Resolve(-1070153754))).ToString(StringTable.Resolve(-1070153821)))
                    Else
                        If num >= dbPri.Rows Then
                            dw = dw.Replace(stam.Value, String.Empty)
                        End If
                    End If
                    error_value = True
                Case StringTable.Resolve(-1070154223)
                    num = CInt(stam.Value.Substring(4, stam.Value.Length - 5))
                    num = num - 1
                    If num = dbPri.GetBookmark Then
                        ss = StringTable.Resolve(-1070154229) & (dbPri.GetBookmark + 1).ToString & StringTable.Resolve(-1070153840)
                        dw = dw.Replace(ss, Utils.Utils.CDblEx(dbPri.GetValue(StringTable.Resolve(-1070154234))).ToString(StringTable.Resolve(-1070153821)))
                    Else
                        If num >= dbPri.Rows Then
                            dw = dw.Replace(stam.Value, String.Empty)
                        End If
                    End If
                    error_value = True
                Case StringTable.Resolve(-1070154191)
                    num = CInt(stam.Value.Substring(4, stam.Value.Length - 5))
                    num = num - 1
                    If num = dbPri.GetBookmark Then
                        ss = StringTable.Resolve(-1070154197) & (dbPri.GetBookmark + 1).ToString & StringTable.Resolve(-1070153840)
                        dw = dw.Replace(ss, Utils.Utils.CDblEx(dbPri.GetValue(StringTable.Resolve(-1070154202))).ToString(StringTable.Resolve(-1070154159)))
                    Else
                        If num >= dbPri.Rows Then
                            dw = dw.Replace(stam.Value, String.Empty)
                        End If
                    End If
                    error_value = True
                Case StringTable.Resolve(-1070154164)
                    num = CInt(stam.Value.Substring(4, stam.Value.Length - 5))
                    num = num - 1
                    If num = dbPri.GetBookmark Then
                        ss = StringTable.Resolve(-1070154170) & (dbPri.GetBookmark + 1).ToString & StringTable.Resolve(-1070153840)
                        dw = dw.Replace(ss, Utils.Utils.CDblEx(dbPri.GetValue(StringTable.Resolve(-1070154127))).ToString(StringTable.Resolve(-1070154159)))
                    Else
                        If num >= dbPri.Rows Then
                            dw = dw.Replace(stam.Value, String.Empty)
                        End If
                    End If
                    error_value = True
                Case StringTable.Resolve(-1070154132)
                    num = CInt(stam.Value.Substring(4, stam.Value.Length - 5))
                    num = num - 1
                    If num = dbPri.GetBookmark Then
                        ss = StringTable.Resolve(-1070154138) & (dbPri.GetBookmark + 1).ToString & StringTable.Resolve(-1070153840)
                        ' This row-indexed type is replaced with fixed text rather than a field
                        ' value.
                        dw = dw.Replace(ss, StringTable.Resolve(-1070154095))
                    Else
                        If num >= dbPri.Rows Then
                            dw = dw.Replace(stam.Value, String.Empty)
                        End If
                    End If
                    error_value = True
                Case StringTable.Resolve(-1070154100)
                    ' An empty field gives an empty replacement instead of being converted to a
                    ' number.
                    If dbPri.GetValue(StringTable.Resolve(-1070154106)) <> String.Empty Then
                        dw = dw.Replace(stam.Value, help.NumberToWords(Utils.Utils.CDblEx(dbPri.GetValue(StringTable.Resolve(-1070154106)))))
                    Else
                        dw = dw.Replace(stam.Value, String.Empty)
                    End If
                    error_value = True
                Case StringTable.Resolve(-1070154063)
                    dw = dw.Replace(stam.Value, MonthName(CInt(dbPri.GetValue(StringTable.Resolve(-1070154069)))))
                    error_value = True
                ' Detail tokens. They are filled from dbSeg rows only when the match contains the
                ' marker after its first character. Without the marker, error_value stays False
                ' and the field lookup at the end handles the token.
                Case StringTable.Resolve(-1070154074), StringTable.Resolve(-1070154032), StringTable.Resolve(-1070154038), StringTable.Resolve(-1070154044), StringTable.Resolve(-1070153986), StringTable.Resolve(-1070154008), StringTable.Resolve(-1070154014), StringTable.Resolve(-1070155492), StringTable.Resolve(-1070155498), StringTable.Resolve(-1070155520), StringTable.Resolve(-1070155462)
                    If stam.Value.IndexOf(StringTable.Resolve(-1070155468)) > 0 Then
                        ' The row index comes from Substring(5, Length - 6), one position later
                        ' than in the primary-row tokens, and is then made 0-based.
                        num = CInt(stam.Value.Substring(5, stam.Value.Length - 6))
                        num = num - 1
                        sql = StringTable.Resolve(-1070155476) & dbPri.GetValue(StringTable.Resolve(-1070155557)) & StringTable.Resolve(-1070155562) & dbPri.GetValue(StringTable.Resolve(-1070154341)) & StringTable.Resolve(-1070154945)
                        ' Reruns the detail query only when its text differs from the last one.
                        ' Otherwise it rewinds dbSeg, so the scan below starts at the first row.
                        If sql <> segsql Then

                            segsql = sql
                            dbSeg.SQL(sql)
                        Else
                            dbSeg.MoveFirst()
                        End If

                        ' Walks dbSeg forward until its bookmark equals the requested index,
                        ' replaces the token with the field chosen by tipo, and stops. If the
                        ' index is at or beyond dbSeg's row count, the token is removed instead.
                        For n = 0 To dbSeg.Rows - 1

                            If num = dbSeg.GetBookmark Then
                                ss = stam.Value
                                Select Case tipo
                                    Case StringTable.Resolve(-1070154074)
                                        dw = dw.Replace(ss, dbSeg.GetValue(StringTable.Resolve(-1070180190)))
                                    Case StringTable.Resolve(-1070154032)
                                        ' This type joins two detail fields with a fixed separator
                                        ' between them.
                                        dw = dw.Replace(ss, dbSeg.GetValue(StringTable.Resolve(-1070161186)) & StringTable.Resolve(-1070173066) & dbSeg.GetValue(StringTable.Resolve(-1070161204)))
                                    Case StringTable.Resolve(-1070154038)
                                        dw = dw.Replace(ss, dbSeg.GetValue(StringTable.Resolve(-1070154925)))
                                    Case StringTable.Resolve(-1070154044)
                                        dw = dw.Replace(ss, dbSeg.GetValue(StringTable.Resolve(-1070154929)))
                                    Case StringTable.Resolve(-1070153986)
                                        dw = dw.Replace(ss, dbSeg.GetValue(StringTable.Resolve(-1070154896)))
                                    Case StringTable.Resolve(-1070154008)
                                        dw = dw.Replace(ss, dbSeg.GetValue(StringTable.Resolve(-1070170998)))
                                    Case StringTable.Resolve(-1070154014)
                                        dw = dw.Replace(ss, dbSeg.GetValue(StringTable.Resolve(-1070154911)))
                                    Case StringTable.Resolve(-1070155492)
                                        dw = dw.Replace(ss, dbSeg.GetValue(StringTable.Resolve(-1070154850)))
                                    Case StringTable.Resolve(-1070155498)
                                        dw = dw.Replace(ss, dbSeg.GetValue(StringTable.Resolve(-1070156484)))
                                    Case StringTable.Resolve(-1070155520)
                                        dw = dw.Replace(ss, dbSeg.GetValue(StringTable.Resolve(-1070154869)))
                                    Case StringTable.Resolve(-1070155462)
                                        dw = dw.Replace(ss, dbSeg.GetValue(StringTable.Resolve(-1070156450)))
                                End Select
                                Exit For
                            Else
                                If num >= dbSeg.Rows Then
                                    dw = dw.Replace(stam.Value, String.Empty)
                                End If
                            End If
                            dbSeg.MoveNext()

                        Next
                        error_value = True
                    End If
                ' Follows the same scan pattern as the block above, with a detail query keyed by a
                ' different value from the current primary row.
                Case StringTable.Resolve(-1070154831), StringTable.Resolve(-1070154837)
                    If stam.Value.IndexOf(StringTable.Resolve(-1070155468)) > 0 Then
                        num = CInt(stam.Value.Substring(5, stam.Value.Length - 6))
                        num = num - 1
                        sql = StringTable.Resolve(-1070154843) & dbPri.GetValue(StringTable.Resolve(-1070155024))
                        If sql <> segsql Then

                            segsql = sql
                            dbSeg.SQL(sql)
                        Else
                            dbSeg.MoveFirst()
                        End If

                        For n = 0 To dbSeg.Rows - 1

                            If num = dbSeg.GetBookmark Then
                                ss = stam.Value
                                Select Case tipo
                                    Case StringTable.Resolve(-1070154831)
                                        dw = dw.Replace(ss, dbSeg.GetValue(StringTable.Resolve(-1070183500)))
                                    Case StringTable.Resolve(-1070154837)
                                        dw = dw.Replace(ss, dbSeg.GetValue(StringTable.Resolve(-1070155029)))
                                End Select
                                Exit For
                            Else
                                If num >= dbSeg.Rows Then
                                    dw = dw.Replace(stam.Value, String.Empty)
                                End If
                            End If
                            dbSeg.MoveNext()

                        Next

                        error_value = True
                    End If
            End Select

            ' Fallback for types not handled above. The token maps to a primary field whose name
            ' is a fixed prefix plus the type code.
            If Not error_value Then
                campo = StringTable.Resolve(-1070168805) & tipo
                If dbPri.IsField(campo) Then
                    aux = dbPri.GetValue(campo)
                    ' Values of one particular data type are reformatted as dates. Empty values
                    ' are inserted unchanged, because CDate would fail on them.
                    If dbPri.GetDataType(campo) = StringTable.Resolve(-1070168813) Then
                        If aux <> String.Empty Then
                            aux = CDate(aux).ToString(StringTable.Resolve(-1070168775))
                        End If
                    End If
                    dw = dw.Replace(stam.Value, aux)
                Else
                    ' An unknown field is not replaced, so its token stays in dw and the name is
                    ' recorded for GetMissingFields.
                    faltantes = faltantes & campo & StringTable.Resolve(-1070170491)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Needs SetDatabase and SetResultText first. Each call starts a fresh missing-fields list,
    ''' query cache and secondary cursor opened on ApplicationData.DbEnv.
    ''' </summary>
    Public Sub BuildResultTable()

        faltantes = String.Empty
        segsql = String.Empty
        dbSeg = New Database.DBase
        dbSeg.Start(ApplicationData.DbEnv)
        dbSeg.FillSchema = False

        dt = New DataTable
        ' A single text column holds the whole filled template, and the table ends up with exactly
        ' one row.
        dt.Columns.Add(StringTable.Resolve(-1070168790), Type.GetType(StringTable.Resolve(-1070176602)))

        Dim dr As DataRow = dt.NewRow

        ' Runs EvalString once per primary row, advancing the cursor after each pass, so each
        ' row-indexed token is filled on the pass whose bookmark matches it. The cursor is not
        ' rewound here, so it should already be on its first row.
        For num As Integer = 1 To dbPri.Rows
            EvalString()
            dbPri.MoveNext()
        Next
        ' The row is filled only after all passes, so it holds the final text.
        dr(StringTable.Resolve(-1070168790)) = dw
        dt.Rows.Add(dr)

    End Sub

    Public Function GetDatabase() As Database.DBase

        Return dbPri

    End Function

    Public Sub SetDatabase(ByVal value As Database.DBase)

        dbPri = value

    End Sub

    Public Function GetErrorMessage() As String

        Return error_execute

    End Function

    Public Function GetMissingFields() As String
        Return faltantes
    End Function


    ''' <summary>
    ''' Read by EvalString to pick the query form for one lookup token.
    ''' </summary>
    Public Function GetUseAlternate() As Boolean
        Return excepcion
    End Function

    Public Sub SetUseAlternate(ByVal value As Boolean)
        excepcion = value
    End Sub

    Public Function GetResultTable() As DataTable

        Return dt

    End Function

    ''' <summary>
    ''' Returns the same field as GetOutput: the template before BuildResultTable and the filled
    ''' text after it.
    ''' </summary>
    Public Function GetResultText() As String
        Return dw
    End Function

    Public Function GetCurrentCode() As String
        Return segfrom
    End Function

    ''' <summary>
    ''' The value is concatenated directly into several lookup queries built by EvalString.
    ''' </summary>
    Public Sub SetCurrentCode(ByVal value As String)
        segfrom = value
    End Sub

    Public Function GetOutput() As String
        Return dw
    End Function

    Public Sub SetResultText(ByVal value As String)
        dw = value
    End Sub


End Class
