Option Strict Off
Option Explicit On

Imports sgdatprint
Imports Tcont
Imports System.Drawing.Printing
Imports System.Web.Services
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.IO

Public Class DataClass

    ''' <summary>
    ''' Untyped, so under Option Strict Off it holds an Object that starts as Integer 0 and becomes
    ''' a Double after the first IncEcrTotal or DecEcrTotal; it is the running sum of line totals
    ''' that ImpLine has sent to the device in line-by-line mode, and RotEcrTotal rounds it in
    ''' place.
    ''' </summary>
    Public pnImpTotal = 0

    Public Sub New()

        InitializeComponent()

    End Sub

    Private Sub InitializeComponent()
    End Sub
    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        ' Nothing to release: the class holds no disposable fields and has no base to hand on to.
    End Sub

    ''' <summary>
    '''  Converteste un fisier text  (cu extensie cvs) intr-un Data Table
    ''' </summary>
    ''' <param name="filename"></param>
    ''' <param name="sepChar"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CSV_TO_TABLE(ByVal filename As String, ByVal sepChar As String) As System.Data.DataTable
        ' Reads the file line by line: the first line gives the column names (all String columns,
        ' in file order) and each later line becomes one row. Any failure, such as a missing file,
        ' a duplicate column name or a line with fewer values than columns, is logged and gives
        ' Nothing rather than a partly filled table, so callers must check for Nothing. An empty
        ' file gives a table with no columns and no rows.
        Dim sr As StreamReader = Nothing
        Dim pDataTable As New DataTable
        Try
                sr = New StreamReader(filename)

                Dim firstline As Boolean = False

                Do While (sr.Peek() >= 0)
                    Dim line As String = sr.ReadLine
                    ' sepChar is passed to Regex.Split as a pattern, not a literal, so ";" splits
                    ' as expected but a character with regex meaning, such as "|" or ".", would
                    ' not.
                    Dim vals() As String = Text.RegularExpressions.Regex.Split(line, sepChar)
                    If Not firstline Then
                        For Each colName As String In vals
                            pDataTable.Columns.Add(colName)
                        Next

                        firstline = True
                    Else
                        ' Insert valori
                        Dim newRow As DataRow = pDataTable.NewRow
                        ' Only as many values as there are header columns are copied: extra values
                        ' on a line are dropped, while a short line throws
                        ' IndexOutOfRangeException and ends the whole read through the Catch.
                        For i As Integer = 0 To pDataTable.Columns.Count - 1
                            newRow(i) = vals(i)
                        Next
                        pDataTable.Rows.Add(newRow)


                    End If
                Loop

                Return pDataTable

        Catch e As Exception
            oLog.WriteLog("CSV_TO_TABLE", e)
            ' eroare pe gestiune locala 
            Return Nothing
        Finally
            ' Close runs on success and on failure, so the file handle is released even when
            ' Nothing is returned.
            If Not (sr Is Nothing) Then
                sr.Close()
            End If

            sr = Nothing
        End Try
    End Function

    ''' <summary>
    '''  Converteste o tabela in fisier text (cu extensia csv)
    ''' </summary>
    ''' <param name="table"></param>
    ''' <param name="filename"></param>
    ''' <param name="sepChar"></param>
    ''' <remarks></remarks>
    Public Sub TABLE_TO_CSV(ByVal table As DataTable, ByVal filename As String, ByVal sepChar As String)
        Dim sw As StreamWriter = Nothing

        Try
                ' Writes a header line of column names, then one line per row, each value in its
                ' default string form joined by sepChar. Nothing is quoted or escaped, so
                ' CSV_TO_TABLE reads the file back to the same shape only when no name or value
                ' contains sepChar. Errors are logged and swallowed, which can leave a partly
                ' written file behind.
                sw = New StreamWriter(filename)

                ' first write a line with the columns name
                Dim sep As String = ""
                Dim builder As New System.Text.StringBuilder
                For Each col As DataColumn In table.Columns
                    ' sep starts empty and becomes sepChar after the first column, so the
                    ' separator goes between values and never before the first or after the last;
                    ' columns A, B, C give "A;B;C".
                    builder.Append(sep).Append(col.ColumnName)
                    sep = sepChar
                Next
                sw.WriteLine(builder.ToString)

                ' then write all the rows
                For Each row As DataRow In table.Rows
                    ' The separator is reset for every row so each line starts without a leading
                    ' sepChar.
                    sep = ""
                    builder = Nothing
                    builder = New System.Text.StringBuilder

                    For Each col As DataColumn In table.Columns
                        builder.Append(sep).Append(row(col.ColumnName))
                        sep = sepChar
                    Next
                    sw.WriteLine(builder.ToString)
                Next

        Catch e As Exception
            oLog.WriteLog("TABLE_TO_CSV", e)
        Finally
            If Not (sw Is Nothing) Then
                sw.Close()
            End If

            sw = Nothing
        End Try
    End Sub

    'Converteste 4 bytes la o valoare numerica pozitiva sau negativa
    Public Function BinIntToStr(ByVal Stream As String, ByVal StartPoz As Integer) As String
        ' Reads four characters at StartPoz as one big-endian 32-bit value and returns it as a
        ' decimal string. Each character's Asc code, a byte value under the default code page the
        ' data was read with, becomes two hex digits; the eight digits are parsed as a signed
        ' Int32, and the top bit is then flipped by subtracting or adding 2^31, so the bytes are
        ' read as a value offset by 2^31.
        Dim nrStream As String
        Dim i As Integer
        Dim temphex As String
        Dim HexN As Integer
        Dim temp As String

        temp = Stream.Substring(StartPoz, 4)
        temphex = Nothing

        For i = 0 To 3
            nrStream = Hex(Asc(temp.Chars(i)))
            ' Single-digit hex codes get a leading zero so each byte takes exactly two hex digits;
            ' without it, bytes 05 and 10 would read as "510" instead of "0510".
            If Len(nrStream) = 1 Then
                nrStream = "0" + nrStream
            End If
            temphex = temphex + nrStream
        Next i
        ' Eight hex digits parse as two's complement, so raw 80000005 gives -2147483643 here.
        HexN = Convert.ToInt32(temphex, 16)
        Dim myNegInt As Integer = HexN
        Try
            ' Worked values: raw 80000005 is negative, takes the Else branch and becomes
            ' -2147483643 + 2147483647 + 1 = 5; raw 7FFFFFFB is positive and becomes 2147483643 -
            ' 2147483647 - 1 = -5; raw 80000000 becomes 0.
            If HexN > 0 Then
                HexN = HexN - Integer.MaxValue - 1
            Else
                HexN = HexN + Integer.MaxValue + 1
            End If
        Catch exc As Exception
            oLog.WriteLog("InitPOS", exc)
            Return HexN.ToString
        End Try

        Return HexN.ToString

    End Function

    ''' <summary>
    ''' Turns the downloaded stream into one semicolon-separated file per table under path,
    ''' overwriting each file. The stream opens with a 4-byte table count, then one directory entry
    ''' per table: its name ending in "@", then three 4-byte values read as field count, record
    ''' count and the absolute position where that table's data starts. The data at that position
    ''' holds per-field type codes, then NUL-terminated field names, then the records. A name
    ''' resolving outside path, or any read past the end of the stream, throws to the caller.
    ''' </summary>
    Public Sub BuildCSV(ByVal Stream As String, ByVal path As String)
        Dim StreamLen As Integer
        Dim streamIndex As Integer
        Dim tableStreamTemp As String
        Dim Fields As Integer
        Dim Records As Integer
        Dim StartRecords As Integer
        Dim StartFields As Integer
        Dim i As Integer
        Dim j As Integer
        Dim recordNr As Integer

        StreamLen = Val(BinIntToStr(Stream, 0))
        streamIndex = 4

        ' streamIndex only walks the directory entries; the table data is read through the
        ' separate Records position and does not move it, so the next pass starts right after this
        ' entry's three header values.
        For j = 1 To StreamLen

            tableStreamTemp = path
            Dim tempch As String = ""
            ' The name is read one character at a time up to "@"; the "@" is appended too and cut
            ' off by the Substring below. With no further "@" in the stream, the read ends in
            ' ArgumentOutOfRangeException.
            Do While tempch <> "@"
                tempch = Stream.Substring(streamIndex, 1)
                tableStreamTemp = tableStreamTemp + tempch
                streamIndex = streamIndex + 1
            Loop

            tableStreamTemp = tableStreamTemp.Substring(0, Len(tableStreamTemp) - 1)
            ' tableStreamTemp already starts with path, so a name that resolves elsewhere, for
            ' example through ".." segments, is rejected before any file is deleted or written.
            If Not IsInFolder(path, tableStreamTemp + ".csv") Then
                Throw New InvalidDataException("Nume de tabela invalid: " & tableStreamTemp)
            End If
            ' In order these are the field count, the record count and the data offset;
            ' StartFields, StartRecords and Records carry those meanings from here on, with
            ' Records used as a moving read position.
            StartFields = Val(BinIntToStr(Stream, streamIndex))
            streamIndex = streamIndex + 4

            StartRecords = Val(BinIntToStr(Stream, streamIndex))
            streamIndex = streamIndex + 4

            Records = Val(BinIntToStr(Stream, streamIndex))
            streamIndex = streamIndex + 4

            i = 0
            Dim Field As String

            Dim tempstr As String

            Dim flNumeric(StartFields) As String
            ' Type codes: each field's descriptor runs up to a NUL, and i advances only on that
            ' NUL. A descriptor starting with "N" is kept whole, "N" plus what follows; one that
            ' does not is stored a character at a time, each overwriting the last, so a
            ' one-character code such as "I" or "C" is kept as it is.
            Do While (i < StartFields)
                Field = Stream.Substring(Records, 1)
                Records = Records + 1
                If Field <> ChrW(0) Then
                    If Field = "N" Then
                        tempstr = Field
                        Do While Field <> ChrW(0)
                            Field = Stream.Substring(Records, 1)
                            tempstr = tempstr + Field
                            Records = Records + 1
                        Loop
                        ' Steps back one so the NUL that ended the N descriptor is read again by
                        ' the outer loop, which is what moves i to the next field.
                        Records = Records - 1
                        flNumeric(i) = tempstr.Substring(0, Len(tempstr) - 1)
                    Else
                        flNumeric(i) = Field
                    End If
                Else
                    i = i + 1
                End If
            Loop

            ' Field names follow the type codes in the same order, each ending in NUL; "a" only
            ' primes the loop so it runs at least once.
            Dim FlName(StartFields) As String
            For Fields = 0 To StartFields - 1
                Field = "a"
                tempstr = ""
                Do While Field <> ChrW(0)
                    Field = Stream.Substring(Records, 1)
                    Records = Records + 1
                    tempstr = tempstr + Field
                Loop
                tempstr = tempstr.Substring(0, Len(tempstr) - 1)
                FlName(Fields) = tempstr
            Next

            ' The old file is deleted first so AppendText starts from an empty file; File.Delete
            ' does not throw when the file is absent.
            IO.File.Delete(tableStreamTemp + ".csv")
            Using sw As StreamWriter = File.AppendText(tableStreamTemp + ".csv")
            Dim FielName As String
            FielName = ""
            For Fields = 0 To StartFields - 1
                FielName = FielName & FlName(Fields) & ";"
            Next

            ' The header line is the field names joined by ";", with the trailing ";" cut off.
            sw.WriteLine(FielName.Substring(0, FielName.Length - 1))

            Dim Line As String
            Dim tempField As String
            Line = ""
            ' Each record is read field by field in type-code order. Only the first character of
            ' the code chooses the decoding, and a code other than I, C or N yields an empty value
            ' and reads no bytes.
            For recordNr = 0 To StartRecords - 1

                For Fields = 0 To StartFields - 1
                    tempField = ""

                    Select Case flNumeric(Fields).Substring(0, 1)

                        ' I: one 4-byte value decoded by BinIntToStr.
                        Case "I"
                            tempField = BinIntToStr(Stream, Records)
                            Records = Records + 4


                        ' C: one byte is skipped before the text, which then runs to a NUL that is
                        ' dropped from the value.
                        Case "C"
                            'Char
                            Records = Records + 1
                            tempCh = ""
                            Do While tempCh <> ChrW(0)
                                tempCh = Stream.Substring(Records, 1)
                                tempField = tempField + tempCh
                                Records = Records + 1
                            Loop
                            tempField = tempField.Substring(0, Len(tempField) - 1)


                        ' N: a 4-byte integer scaled down by 10^d, where d is the first of the
                        ' code's last two characters; for a code ending in "23", d is 2, so raw
                        ' 12345 becomes 123.45. Invariant culture keeps "." as the decimal mark
                        ' whatever the machine's culture.
                        Case "N"
                            'Numeric
                            tempField = BinIntToStr(Stream, Records)
                            Records = Records + 4
                            Dim pNcar As Integer = Val(Right(flNumeric(Fields), 2).Substring(0, 1))
                            Dim pNum As Double = Val(tempField) / Math.Exp(pNcar * Math.Log(10))
                            tempField = pNum.ToString(Globalization.CultureInfo.InvariantCulture)

                    End Select

                    ' Values are trimmed and joined with ";" without quoting, so a C value
                    ' containing ";" adds a column when CSV_TO_TABLE reads the file.
                    Line = Line + Trim(tempField) + ";"
                Next

                sw.WriteLine(Line.Substring(0, Line.Length - 1))
                Line = ""
            Next
            sw.Flush()
            sw.Close()
            sw.Dispose()
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Resolves both paths to full form and tests, ignoring case, whether fileName lies under
    ''' folder. An empty or Nothing folder means the current directory. The trailing separator is
    ''' forced onto the base so that a folder C:\imp does not also accept C:\import\x.csv. A
    ''' relative fileName is resolved against the current directory, not against folder.
    ''' </summary>
    Private Function IsInFolder(ByVal folder As String, ByVal fileName As String) As Boolean
        Dim baseDir As String
        If String.IsNullOrEmpty(folder) Then
            baseDir = Directory.GetCurrentDirectory()
        Else
            baseDir = System.IO.Path.GetFullPath(folder)
        End If
        If Not baseDir.EndsWith(System.IO.Path.DirectorySeparatorChar.ToString) Then
            baseDir = baseDir & System.IO.Path.DirectorySeparatorChar
        End If
        Dim fullName As String = System.IO.Path.GetFullPath(fileName)
        Return fullName.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase)
    End Function

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Creaza datasetul necesar functionarii in varianta globala    '
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub GlobalTransfer(ByVal path As String, ByVal casCod As String)
        ' Fetches the current data as a Base64 string from SYS._7SYNCPOS for the configured till
        ' code and today's date, writes the decoded bytes to global.sgf under path, reads the file
        ' back as text and hands it to BuildCSV. InitPOS later rebuilds from this saved
        ' global.sgf, so it also serves as the last good copy when a later download fails. SOAP
        ' faults and other errors are logged and swallowed; only a WebException is shown to the
        ' user and rethrown.
        Try
            Dim fileArray As Byte()
            ' The short date is formatted in the current culture, so the text sent follows the
            ' machine's regional settings.
            Dim myDate As String = Date.Today.ToShortDateString
            Dim sr As StreamReader
            Dim out As String
            Dim globalstr As String
            Dim myFileWrite As FileStream

            globalstr = SYS._7SYNCPOS(My.Settings.cas_cod, myDate)
            fileArray = Convert.FromBase64String(globalstr)

            System.IO.File.Delete(path + "\global.sgf")

            myFileWrite = New FileStream(path + "\global.sgf", FileMode.Create, FileAccess.Write)
            myFileWrite.Write(fileArray, 0, fileArray.Length)
            myFileWrite.Flush()
            myFileWrite.Close()
            myFileWrite.Dispose()

            ' Encoding.Default maps each byte to one character on single-byte code pages, which
            ' BinIntToStr relies on when it turns characters back into byte values with Asc.
            sr = New StreamReader((System.IO.File.OpenRead((path + "\global.sgf"))), System.Text.Encoding.Default)
            out = sr.ReadToEnd
            sr.Close()

            BuildCSV(out, path + "\")

        Catch ex As Web.Services.Protocols.SoapException
            oLog.WriteLog("GlobalTransfer", ex)
        Catch weex As System.Net.WebException
            If weex.Status = Net.WebExceptionStatus.Timeout Then
                MsgBox("Operatia de sincronizare a esuat." & vbCr & _
                        "Serverul nu a raspuns in timp rezonabil." & vbCr & _
                        " Daca a fost o sincronizare reusita anterior veti lucra cu datele primite cu sincronizarea respectiva.", MsgBoxStyle.Exclamation)
            Else
                MsgBox("Operatia de sincronizare a esuat." & vbCr & _
                        "Eroare=" & weex.Message & vbCr & _
                        " Daca a fost o sincronizare reusita anterior veti lucra cu datele primite cu sincronizarea respectiva.", MsgBoxStyle.Exclamation)
            End If
            oLog.WriteLog("GlobalTransfer", weex)
            ' Rethrown after logging so InitPOS can reset its icons through its own Catch; the
            ' message boxes have already told the user that earlier synchronized data stays in
            ' use.
            Throw
        Catch e As Exception
            oLog.WriteLog("GlobalTransfer", e)
        End Try
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Creaza datasetul necesar functionarii in varianta globala    '
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub FileTransfer(ByVal filepath As String, ByVal dirpath As String)
        ' Offline path: the same decoding as GlobalTransfer, but from a stream file already on
        ' disk. Errors are not caught here and reach the caller.
        Dim sr As StreamReader
        Dim out As String

        sr = New StreamReader((System.IO.File.OpenRead(filepath)), System.Text.Encoding.Default)
        out = sr.ReadToEnd
        sr.Close()

        BuildCSV(out, dirpath + "\")
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Leaga tabelele din format CSV
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function BuildDataSet(ByVal csvPath As String, ByRef tempDataSet As DataSet) As Boolean

        ' Rebuilds DSGlobalTemp from the CSV files in csvPath. The order of Tables.Add fixes the
        ' indices: 0 bar codes, 1 crmstocata, 2 crmstoc, 3 clients, 4 cashiers, then with a
        ' dispenser configured 5 Dispenser.cfg and 6 the ten pump products, and last the fidelity
        ' cards (index 7, or 5 without the dispenser). Elsewhere in this class Tables(3) and
        ' Tables(6) are read by position. Any failure, including a CSV that came back as Nothing,
        ' is logged, shown and returns False.
        DSGlobalTemp = New DataSet                   'Cream un data set
        DSGlobalTemp.Clear()

        Dim DT1 As New DataTable
        Dim DT2 As New DataTable
        Dim DT3 As New DataTable
        Dim DT4 As New DataTable
        Dim DT5 As New DataTable
        Dim DT6 As New DataTable
        Dim DT7 As New DataTable
        Dim DT8 As New DataTable
        Try
            DT1 = DataCL.CSV_TO_TABLE(csvPath + "\crmstocbarcod.csv", ";") 'codare bare produs global
            DSGlobalTemp.Tables.Add(DT1)

            DT2 = DataCL.CSV_TO_TABLE(csvPath + "\crmstocata.csv", ";")
            'Calculam pentru toate procentele TVA
            Dim NR As Integer = DT2.Rows.Count
            ' The tax rate is multiplied by 100 into whole-percentage form, so "0.19" becomes
            ' "19", the form CalcLineVals expects for Convert.ToInt32; Val reads "." as the
            ' decimal mark regardless of culture.
            For I As Integer = 0 To NR - 1
                DT2.Rows(I)("ptva") = (Val(DT2.Rows(I)("ptva")) * 100).ToString
            Next
            DSGlobalTemp.Tables.Add(DT2)

            DT3 = DataCL.CSV_TO_TABLE(csvPath + "\crmstoc.csv", ";")
            NR = DT3.Rows.Count
            For I As Integer = 0 To NR - 1
                DT3.Rows(I)("ptva") = (Val(DT3.Rows(I)("ptva")) * 100).ToString
            Next
            DSGlobalTemp.Tables.Add(DT3)

            DT4 = DataCL.CSV_TO_TABLE(csvPath + "\crclienti.csv", ";")
            DSGlobalTemp.Tables.Add(DT4)

            DT5 = DataCL.CSV_TO_TABLE(csvPath + "\crCasier.csv", ";")
            DSGlobalTemp.Tables.Add(DT5)

            If My.Settings.tcexist Then
                Dim cWorkingDir As String
                ' CodeBase is a file URI; GetDirectoryName leaves a "file:\" prefix, which
                ' Substring(6) strips to get the folder of the running assembly.
                cWorkingDir = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase)
                cWorkingDir = cWorkingDir.Substring(6)
                DT6 = DataCL.CSV_TO_TABLE(cWorkingDir + "\Dispenser.cfg", ";")
                DSGlobalTemp.Tables.Add(DT6)
                BPRODIDS(0) = My.Settings.p1id.Trim
                BPRODIDS(1) = My.Settings.p2id.Trim
                BPRODIDS(2) = My.Settings.p3id.Trim
                BPRODIDS(3) = My.Settings.p4id.Trim
                BPRODIDS(4) = My.Settings.p5id.Trim
                BPRODIDS(5) = My.Settings.p6id.Trim
                BPRODIDS(6) = My.Settings.p7id.Trim
                BPRODIDS(7) = My.Settings.p8id.Trim
                BPRODIDS(8) = My.Settings.p9id.Trim
                BPRODIDS(9) = My.Settings.p10id.Trim

                Dim FILESTRING As String
                Dim CODPRODN As String
                Dim DENPRODN As String
                Dim MASUID As String
                Dim PRETTVA As String
                ' The header line and each product line end in vbCr, which StringReader.ReadLine
                ' in STR_TO_TABLE treats as a line break.
                FILESTRING = "MSTO_ID;MSTO_COD;DESCRIERE;MASU_ID;PTVA" & vbCr
                For I As Integer = 0 To 9
                    Dim RESULTS() As DataRow
                    ' Tables(2) is crmstoc as added above; single quotes in the ID are doubled so
                    ' the filter expression stays valid.
                    RESULTS = Service.DSGlobalTemp.Tables(2).Select("MSTO_ID='" & BPRODIDS(I).Trim.Replace("'", "''") & "'")
                    If RESULTS.Length > 0 Then
                        ' The first row whose trimmed MSTO_ID equals the configured ID supplies
                        ' code, description, unit and tax for that pump product.
                        For Each ROW As DataRow In RESULTS
                            If ROW("MSTO_ID").ToString.Trim = BPRODIDS(I).Trim Then
                                CODPRODN = ROW("MSTO_COD").ToString
                                DENPRODN = ROW("DESCRIERE").ToString
                                MASUID = ROW("MASU_ID").ToString
                                PRETTVA = ROW("PTVA").ToString
                                FILESTRING = FILESTRING & BPRODIDS(I) & ";" & CODPRODN & ";" & DENPRODN & ";" & MASUID & ";" & PRETTVA & vbCr
                                Exit For
                            End If
                        Next
                    Else
                        ' An ID with no match still gets a line with empty fields, so each
                        ' configured product keeps its position: PutPmpInList looks up product
                        ' code n at row n-1 and treats an empty MSTO_COD as a product that is not
                        ' set.
                        FILESTRING = FILESTRING & BPRODIDS(I) & ";;;;" & vbCr
                    End If
                    RESULTS = Nothing
                Next
                DT7 = DataCL.STR_TO_TABLE(FILESTRING, ";")
                DSGlobalTemp.Tables.Add(DT7)
            End If
            DT8 = DataCL.CSV_TO_TABLE(csvPath + "\crfidelcard.csv", ";")
            DSGlobalTemp.Tables.Add(DT8)
            BuildDataSet = True
        Catch exc As Exception
            oLog.WriteLog("BuildDataSet", exc)
            MsgBox(" Eroare la crearea fisierelor locale ", MsgBoxStyle.Critical)
            BuildDataSet = False
        End Try
    End Function

    '############################################################
    'Functie care incarca datele necesare in varianta linie pe linie
    '
    '
    Public Sub InitPOS()

        ' vizibilitate ICON
        ServFRM.MyICON.Visible = False

        ' Startup loading: points the web service at the configured URL, optionally downloads
        ' fresh data, then always rebuilds the CSV files and DSGlobalTemp from global.sgf in the
        ' import folder. Because the rebuild reads the file whatever happened to the download, a
        ' failed or skipped download leaves the POS working with the last saved global.sgf. Each
        ' stage logs its own errors so later stages still run, and every path ends with the sync
        ' icon hidden and the main icon shown.
        Dim cWorkingDir As String
        Try

            SYS.Url = My.Settings.WSDL
        Catch exc As Exception
            oLog.WriteLog("InitPOS", exc)
        End Try
        POSFRM.btnScale.Visible = My.Settings.bCantarDigital
        ServFRM.SyncIcon.Visible = True
        cWorkingDir = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase)
        cWorkingDir = cWorkingDir.Substring(6)
        ' The mere presence of a file named modpreta next to the executable turns ModPretA on;
        ' nothing here turns it off.
        If My.Computer.FileSystem.FileExists(IO.Path.Combine(cWorkingDir, "modpreta")) Then
            ModPretA = True
        End If
        ' In aceasta faza  afisam camp ptr serie ,numar casier CASS ,casa ?

        Try
            SYS.SETSINCF(Val(My.Settings.cas_cod))
        Catch exc As Exception
            oLog.WriteLog("InitPOS", exc)
        End Try

        ' GlobalTransfer already runs BuildCSV on the new file, so in online mode the block below
        ' builds the CSV files a second time from the same data.
        If My.Settings.Online Then
            Try
                DataCL.GlobalTransfer(My.Settings.import_path.Trim, My.Settings.cas_cod.Trim)
                SetariFRM.Refresh()
                ServFRM.Visible = False
                ServFRM.SyncIcon.Visible = False
            Catch exc As Exception
                oLog.WriteLog("InitPOS", exc)
                ServFRM.MyICON.Visible = True
                SetariFRM.Refresh()
                ServFRM.Visible = False
                ServFRM.SyncIcon.Visible = False
            End Try
        End If


        Try
            Dim sr As StreamReader
            Dim out As String

            ' Runs in both modes; a missing global.sgf lands in the Catch with a message box, and
            ' BuildDataSet is then skipped.
            sr = New StreamReader((File.OpenRead(My.Settings.import_path.Trim & "\global.sgf")), System.Text.Encoding.Default)
            out = sr.ReadToEnd
            sr.Close()
            BuildCSV(out, My.Settings.import_path.Trim + "\")
            DataCL.BuildDataSet(My.Settings.import_path.Trim, DSGlobalTemp)
            SetariFRM.Refresh()
            ServFRM.Visible = False
            ServFRM.SyncIcon.Visible = False
            ServFRM.MyICON.Visible = True

        Catch e As Exception
            oLog.WriteLog("InitPOS", e)
            ' eroare pe gestiune locala 
            MsgBox(" Crearea fisierelor de date a esuat !! " & e.Message, MsgBoxStyle.Exclamation, " Eroare la creare fisiere ... ")
            SetariFRM.Refresh()
            ServFRM.Visible = False
            ServFRM.SyncIcon.Visible = False
            ServFRM.MyICON.Visible = True
        End Try
        SetariFRM.Refresh()
        ServFRM.Visible = False
        ServFRM.SyncIcon.Visible = False
        ServFRM.MyICON.Visible = True
    End Sub
    '############################################################
    ' Incarca datele necesare pentru pompe 
    ' Auto Incarcare setari pompe 
    '
    Public Sub InitPOMPE(ByVal strFilePath As String)
        ' Loads the pump setup CSV into DTPOMPE, shows the six product IDs of its first row on
        ' STcForm, and with a live controller sends each row's six IDs to the pump with the same
        ' index, row 0 to AOSIM(0) and so on. An unreadable file gives Nothing from CSV_TO_TABLE,
        ' and the Rows access then throws to the caller; the file needs at least one row with
        ' columns PRODPISID1 to PRODPISID6.
        Dim dtPompeTemp As New DataTable
        ' vizibilitate ICON
        ServFRM.MyICON.Visible = False
        dtPompeTemp = DataCL.CSV_TO_TABLE(strFilePath, ";")
        DTPOMPE = Nothing
        DTPOMPE = dtPompeTemp
        ' PRODUSE POSTURI 
        STcForm.Nudpump.Value = 1
        STcForm.PRGPROD1.Text = CStr(DTPOMPE.Rows(0).Item("PRODPISID1"))
        STcForm.PRGPROD2.Text = CStr(DTPOMPE.Rows(0).Item("PRODPISID2"))
        STcForm.PRGPROD3.Text = CStr(DTPOMPE.Rows(0).Item("PRODPISID3"))
        STcForm.PRGPROD4.Text = CStr(DTPOMPE.Rows(0).Item("PRODPISID4"))
        STcForm.PRGPROD5.Text = CStr(DTPOMPE.Rows(0).Item("PRODPISID5"))
        STcForm.PRGPROD6.Text = CStr(DTPOMPE.Rows(0).Item("PRODPISID6"))

        STcForm.Refresh()
        Dim CMDVAL As Short
        If My.Settings.tcexist And TCCREATED Then
            For I = 0 To DTPOMPE.Rows.Count - 1
                CMDVAL = TCONT.TCONTSIM.AOSIM(I).SETPROD((DTPOMPE.Rows(I)("PRODPISID1")).ToString.Trim, _
                (DTPOMPE.Rows(I)("PRODPISID2")).ToString.Trim, (DTPOMPE.Rows(I)("PRODPISID3")).ToString.Trim, _
                (DTPOMPE.Rows(I)("PRODPISID4")).ToString.Trim, (DTPOMPE.Rows(I)("PRODPISID5")).ToString.Trim, _
                (DTPOMPE.Rows(I)("PRODPISID6")).ToString.Trim)
                ' A SETPROD result of 1 is reported with the one-based pump number, I + 1; other
                ' results are not checked.
                If CMDVAL = 1 Then
                    MessageBox.Show("Lungime produs #2 LA TRIMITERE PE POMPA:" & (I + 1).ToString, "Comunicare produse")
                End If
            Next
        End If
        ServFRM.Visible = False
        ServFRM.SyncIcon.Visible = False
        ServFRM.MyICON.Visible = True
    End Sub

    ''' <summary>
    ''' Calculeaza valorile pentru linia curenta 
    ''' </summary>
    ''' <param name="cPreta"></param>
    ''' <param name="cPTva"></param>
    ''' <param name="cCantitate"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CalcLineVals(ByVal cPreta As String, ByVal cPTva As String, ByVal cCantitate As String)
        ' Calcul cantitate - conform nivelului de rotunjire pt cant
        Dim TAXA As Integer = 0
        ' Prices one sale line from text: rounds price and quantity to the device's decimals, then
        ' computes the line total and the tax it contains, TVA = total × rate / (100 + rate),
        ' since prices include tax. The decimals come from ECR properties that GetPOSSet sets in
        ' the Bdatprint case. Price is parsed in the current culture but quantity with Val, which
        ' always reads "."; a non-integer rate such as "9.5" makes Convert.ToInt32 throw. Having
        ' no As clause, the function returns the LineVals result boxed as Object.
        Dim TAXAINT As Integer = 0
        Dim lnTotRON As Double = 0.0
        Dim lnPretA As Double = 0.0
        Dim lnCantitate As Double = 0.0
        Dim lnTotal As Double = 0.0
        Dim lnTVA As Double = 0.0
        Dim lnDiferDel As Double = 0.0
        lnPretA = Double.Parse(cPreta)
        lnCantitate = Val(cCantitate)

        ' Scale, round to an integer, scale back: with 2 decimals 3.14159 becomes 314.159, then
        ' 314, then 3.14. No rounding mode is given, so an exact half rounds to even.
        lnPretA = Math.Round(lnPretA * (10 ^ CType(ECR.NDECPOSNUMDISP, Double)), 0) / 10 ^ CType(ECR.NDECPOSNUMDISP, Double)  'Rotunjire pret conform ECR.NDECPT
        lnCantitate = Math.Round(lnCantitate * (10 ^ CType(ECR.NDECROTCANT, Double)), 0) / 10 ^ CType(ECR.NDECROTCANT, Double)

        TAXA = Convert.ToInt32(cPTva)
        ' Below 2, total and tax are rounded half away from zero at NDECROTTOT decimals. Quantity
        ' 2, price 10.00, rate 19 and 2 decimals give total 20.00 and tax 20 × 19 / 119 = 3.1932,
        ' so 3.19.
        If ECR.NDECROT05 < 2 Then
            lnTotal = Math.Round(lnCantitate * lnPretA, ECR.NDECROTTOT, MidpointRounding.AwayFromZero)
            lnTVA = Math.Round(lnCantitate * lnPretA * TAXA / (100 + TAXA), ECR.NDECROTTOT, MidpointRounding.AwayFromZero)
        Else

            lnTotRON = ((lnCantitate * lnPretA) * TAXA / (100 + TAXA)) * (10 ^ CType(ECR.NDECROTTOT, Double))
            TAXAINT = Math.Round((lnCantitate * lnPretA) * TAXA / (100 + TAXA) * (10 ^ CType(ECR.NDECROTTOT, Double)), 0)

            lnDiferDel = lnTotRON - TAXAINT

            If lnDiferDel <= 0.59 Then
                lnTVA = (Math.Round((lnCantitate * lnPretA) * TAXA / (100 + TAXA) * (10 ^ CType(ECR.NDECROTTOT, Double)), 0)) / 10 ^ CType(ECR.NDECROTTOT, Double)
            Else
                lnTVA = Math.Round((lnCantitate * lnPretA) * TAXA / (100 + TAXA), ECR.NDECROTTOT, MidpointRounding.AwayFromZero)
            End If

            ' The line total goes through the same test: 2 × 10.00 × 100 = 2000, difference 0,
            ' giving 20.00.
            lnTotRON = (lnCantitate * lnPretA * (10 ^ CType(ECR.NDECROTTOT, Double)))
            TAXAINT = Math.Round((lnCantitate * lnPretA * (10 ^ CType(ECR.NDECROTTOT, Double))), 0)
            lnDiferDel = lnTotRON - TAXAINT
            If (lnDiferDel <= 0.59) Then
                lnTotal = Math.Round((lnCantitate * lnPretA * (10 ^ CType(ECR.NDECROTTOT, Double))), 0) / (10 ^ CType(ECR.NDECROTTOT, Double))
            Else
                lnTotal = Math.Round(lnCantitate * lnPretA, ECR.NDECROTTOT, MidpointRounding.AwayFromZero)
            End If
        End If

        Dim retVals As LineVals   ' Declaram Obiectul de retur
        retVals.lnCantitate = lnCantitate
        retVals.lnPretA = lnPretA
        retVals.lnTVA = lnTVA
        retVals.lnTotal = lnTotal

        Return retVals
    End Function


    ''' <summary>
    ''' Adds one priced line to TblSync, the receipt being built. When the table is empty the
    ''' payment labels are first reset to "0", since this line starts a new receipt. Amounts are
    ''' stored as en-US text without grouping: price and tax with 2 decimals, 1234.5 as "1234.50",
    ''' and quantity with 4, "2.0000". In fiscal mode the line goes through ImpLine first and is
    ''' added only when that returns 0, so the table holds only lines the device accepted. Returns
    ''' False on a device error or an exception.
    ''' </summary>
    Public Function PutInList(ByVal lMsto_cod As String, ByVal lPret_a As String, ByVal lP_Tva As String, ByVal lCantitate As String, _
                                ByVal lDescriere As String, ByVal lUM As String, ByVal FiscalMode As Boolean) As Boolean

        Dim bOK As Boolean = True
        Dim pLineVals As LineVals
        Dim nError As Integer = 0
        Dim nOverErr As Integer = 0

        If TblSync.Rows.Count = 0 Then
            POSFRM.lblIncasatCEC.Text = "0"
            POSFRM.lblIncasatCard.Text = "0"
            POSFRM.lblIncasatCash.Text = "0"
            POSFRM.lblTotalIncasat.Text = "0"
            POSFRM.lblRest.Text = "0"
        End If

        ' Line numbers are one-based and follow the row count, so after three lines the next is 4.
        Dim nIndex As Integer = (TblSync.Rows.Count + 1) 'nIndex=ultimul index+1 ( primul=1)

        Dim generalWeight As Integer = 1
        If nIndex = 0 Then
            If nError <> 0 Then
                MsgBox(" Eroare : " & ECR.GETERRORMESSAGE(nError) & " Cod : " & nError.ToString)
                PutInList = False : Exit Function
            End If
        End If

        pLineVals = CalcLineVals(lPret_a, lP_Tva, lCantitate)

        Dim numberFormat As System.Globalization.NumberFormatInfo = New System.Globalization.CultureInfo("en-US", False).NumberFormat
        numberFormat.NumberDecimalDigits = 2
        numberFormat.NumberGroupSeparator = ""


        Dim newRow As Data.DataRow = TblSync.NewRow()
        newRow("msto_cod") = lMsto_cod
        newRow("pret_a") = pLineVals.lnPretA.ToString("N", numberFormat)
        newRow("tva") = pLineVals.lnTVA.ToString("N", numberFormat)
        newRow("p_tva") = lP_Tva
        ' The same NumberFormatInfo is reused, so the decimals change from 2 to 4 only for the
        ' quantity written next.
        numberFormat.NumberDecimalDigits = 4
        newRow("cantitate") = pLineVals.lnCantitate.ToString("N", numberFormat)
        newRow("descriere") = lDescriere
        newRow("cas_cod") = My.Settings.cas_cod
        newRow("casi_cod") = SelectedCasier
        newRow("um") = lUM
        newRow("index") = nIndex
        newRow("imprimat") = "F"
        newRow("val_discount") = 0
        ' varDiscount is the shared percentage last set by AplicaDiscount; the row records it
        ' while val_discount stays 0.
        newRow("p_discount") = varDiscount


        Try
            nOverErr = TblSync.Rows.Count
            Select Case FiscalMode

                Case False 'Varianta nu imprimam !!!
                    newRow("imprimat") = "F"
                    TblSync.Rows.Add(newRow)
                    POSFRM.SetBtnScale("0.000kg")

                    PutInList = True : Exit Function

                Case True  'Varianta imprimam in bloc
                    ' imprimare credit
                    POSFRM.Enabled = False

                    ' ImpLine gets the caller's unrounded text values, converted to Double, not
                    ' the rounded pLineVals; the form stays disabled while the device works.
                    nError = ImpLine(lDescriere, lUM, lPret_a, lCantitate, lP_Tva)
                    If nError = 0 Then
                        newRow("imprimat") = "F"
                        TblSync.Rows.Add(newRow)
                        POSFRM.SetBtnScale("0.000kg")
                        POSFRM.Enabled = True
                        PutInList = True : Exit Function
                    Else
                        POSFRM.Enabled = True
                        PutInList = False : Exit Function
                    End If
            End Select
        Catch e As Exception
            MsgBox(e.Message)
            oLog.WriteLog("PutInList:", e)
            PutInList = False : Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Appends one header record to a file in the export folder: fields joined by "," and ending in
    ''' "|" with no line break, so whatever is written next continues on the same line. Date and
    ''' time are joined with no separator between them, each in the current culture's short format.
    ''' </summary>
    Private Sub generateheader(ByVal filename As String, ByVal ecrBonNr As Integer)

        ' Generam introducerea
        Dim sw As StreamWriter = File.AppendText(My.Settings.export_path + "\" + filename)
        Dim headerstring As String
        headerstring = Nothing
        headerstring += My.Settings.INBORD_COD + ","
        headerstring += Date.Today.ToShortDateString + Date.Now.ToShortTimeString + ","
        headerstring += SelectedClientCod + ","
        headerstring += ecrBonNr.ToString + ","
        headerstring += My.Settings.cas_cod + ","
        headerstring += SelectedCasier & ","
        headerstring += Credit.ToString + ","
        headerstring += My.Settings.unit_cod + "|"

        sw.Write(headerstring)

        sw.Flush()      'INTRODUCERE SCRIISA IN FIS
        sw.Close()


    End Sub

    'Stabilirea tipului (linie) este efectuata in procedura apelanta
    Private Function ImpLine(ByVal cDescriere As String, ByVal cUM As String, ByVal nPret_a As Double, ByVal nCantitate As Double, ByVal nPtva As Double) As Integer

        ' Only in line-by-line mode (bImpType) is the line sent to the device with ECR.SALE;
        ' otherwise nothing is printed and 0 is returned. The unit code from GET_ECR_UNITCOD is
        ' passed minus one. A line whose price × quantity is zero or negative is not sent and
        ' counts as success. On a 0 result the line total is added to pnImpTotal through
        ' IncEcrTotal, so pnImpTotal follows what the device has been given.
        Dim nReply As Integer = 0

        If My.Settings.bImpType Then  ' vanzare  linie cu linie  : comanda vanzare
            umECR = ECR.GET_ECR_UNITCOD(False, cUM)
            If (nPret_a * nCantitate) > 0 Then
                nReply = ECR.SALE(cDescriere, umECR - 1, "1", nPret_a, nCantitate)
            Else
                nReply = 0
            End If
            If nReply = 0 Then Call DataCL.IncEcrTotal(nPret_a, nCantitate, nPtva)

            Return nReply

        End If

        Return nReply

    End Function

    ''' <summary>
    ''' Configures the fiscal device before sales. Non-fiscal mode needs nothing and returns True.
    ''' In fiscal mode with Bdatprint, the feature flags are forced to all supported, line-by-line
    ''' printing is turned off and saved, and the rounding and decimals are copied from ECRdp.
    ''' Without Bdatprint the device reports its own feature flags, line-by-line printing stays on
    ''' only if both the setting and the device allow it, and the system clock is set from the
    ''' device's date and time. Any device error is shown and returns False.
    ''' </summary>
    Public Function GetPOSSet() As Boolean
        'Setam tipul de imprimare !!!
        Dim sFunctionsFlag As String
        Dim nError As Integer
        Select Case My.Settings.fiscal
            Case False
                GetPOSSet = True
            Case True
                Try
                    If Service.Bdatprint Then
                        sFunctionsFlag = "1111111"
                        GetFunctions(sFunctionsFlag)
                        My.Settings.bImpType = False
                        My.Settings.npostype = 0
                        My.Settings.Save()
                        oConfigSettings.SaveSettings()
                    End If
                Catch e As Exception
                End Try

                Try

                    If Service.Bdatprint Then
                        nError = ECR.CONFIGURE(Val(My.Settings.npspeed), Val(My.Settings.npostype), Val(My.Settings.npnumber), ECRdp.ECRNUMBER, ECRdp.ROTUNJIRE, ECRdp.NDECROT05)
                        ' These are the values CalcLineVals and RotEcrTotal round with, so this
                        ' must run before lines are priced for the receipt amounts to match the
                        ' device.
                        ECR.MAXTAX = CType(ECRdp.SCUTNIVEL, Integer)
                        ECR.NDECPOSNUMDISP = CType(ECRdp.ROTUNJIRE, Integer)
                        ECR.NDECPOSNUMROUND = CType(ECRdp.ROTUNJIRE, Integer)
                        ECR.NDECROT05 = CType(ECRdp.NDECROT05, Integer)
                        ECR.NDECROTCANT = CType(ECRdp.NDECROTCANT, Integer)
                        ECR.NDECROTTAX = CType(ECRdp.ROTUNJIRE, Integer)
                        ECR.NDECROTTOT = CType(ECRdp.ROTUNJIRE, Integer)
                    Else
                        nError = ECR.CONFIGURE(Val(My.Settings.npspeed), Val(My.Settings.npostype), Val(My.Settings.npnumber), 1, 2, 1)
                    End If


                    If nError = 0 Then ' FDP ALL version
                        If Service.Bdatprint Then
                            GetPOSSet = True
                            Exit Function
                        Else
                            sFunctionsFlag = ECR.GETFUNCTIONSUPORTFLAG
                            GetFunctions(sFunctionsFlag)
                            ' The setting is ANDed with the device flag: a device without line
                            ' printing turns the mode off, it is saved that way, and nothing here
                            ' turns it back on.
                            My.Settings.bImpType = My.Settings.bImpType And Functions._ImpLinie
                            My.Settings.Save()
                            oConfigSettings.SaveSettings()

                            ' Setam data din ECR in DB propriu !!!!

                            nError = ECR.GET_ECR_DATETIME(True, ECRDate)
                            If nError = 0 Then
                                SetLocalDateTime(ECRDate)
                                InputFRM.NewCantitate.Text = "1"
                            Else
                                MsgBox(" Eroare ECR.GET_ECR_DATETIME : " & ECR.GETERRORMESSAGE(nError) & " Cod : " & nError.ToString)
                                GetPOSSet = False : Exit Function
                            End If
                        End If
                    Else
                        MsgBox(" Eroare ECR.CONFIGURE : " & ECR.GETERRORMESSAGE(nError) & " Cod : " & nError.ToString)
                        GetPOSSet = False : Exit Function
                    End If

                    GetPOSSet = True : Exit Function

                Catch e As Exception
                    oLog.WriteLog("InitPOS", e)
                    MsgBox(e.Message)
                    GetPOSSet = False
                End Try
        End Select

    End Function
    ' functions array
    Private Sub GetFunctions(ByVal suport As String)

        ' pentru stornari 
        If suport(0) = "1" Then Functions._Stornare = True Else Functions._Stornare = False
        ' discount
        If suport(1) = "1" Then Functions._Discount = True Else Functions._Discount = False
        ' anulari
        If suport(2) = "1" Then Functions._Anulare = True Else Functions._Anulare = False
        ' imprimare linie cu linie !
        If suport(3) = "1" Then Functions._ImpLinie = True Else Functions._ImpLinie = False

        ' The flag string is read by position, one character per feature with "1" meaning
        ' supported; it needs at least seven characters or the indexing throws, and both callers
        ' in GetPOSSet catch that.
        If suport(4) = "1" Then Functions._NumarBon = True Else Functions._NumarBon = False
        If suport(5) = "1" Then Functions._ValoareTax = True Else Functions._ValoareTax = False

        If suport(6) = "1" Then Functions._DataTime = True Else Functions._DataTime = False

    End Sub
    ''' <summary>
    ''' Starts from the current local time so fields not set here, such as milliseconds and day of
    ''' week, keep their current values, then copies year, month, day, hour, minute and second from
    ''' lcDate into the shared systime structure before SetLocalTime. UShort.Parse receives each
    ''' Integer part converted to text; the result of SetLocalTime is not checked.
    ''' </summary>
    Private Sub SetLocalDateTime(ByVal lcDate As Date)


        GetLocalTime(systime)

        systime.wYear = UShort.Parse(lcDate.Year)
        systime.wMonth = UShort.Parse(lcDate.Month)
        systime.wDay = UShort.Parse(lcDate.Day)

        systime.wHour = UShort.Parse(lcDate.Hour)
        systime.wMinute = UShort.Parse(lcDate.Minute)
        systime.wSecond = UShort.Parse(lcDate.Second)
        SetLocalTime(systime)

    End Sub

    ''' <summary>
    ''' Adds the priced line total to pnImpTotal; the Double arguments are converted to text for
    ''' CalcLineVals, which parses them back.
    ''' </summary>
    Public Sub IncEcrTotal(ByVal nPretA As Double, ByVal nCant As Double, ByVal nPTva As Double)

        Dim pLineVals As LineVals = CalcLineVals(nPretA, nPTva, nCant)
        pnImpTotal += pLineVals.lnTotal

    End Sub
    ''' <summary>
    ''' Mirror of IncEcrTotal: subtracts the same line total, so a line added and then removed with
    ''' the same values leaves pnImpTotal unchanged.
    ''' </summary>
    Public Sub DecEcrTotal(ByVal nPretA As Double, ByVal nCant As Double, ByVal nPTva As Double)


        Dim pLineVals As LineVals = CalcLineVals(nPretA, nPTva, nCant)
        pnImpTotal -= pLineVals.lnTotal

    End Sub
    ''' <summary>
    ''' Math.Round without a mode rounds an exact half to even, so at 0 decimals 2.5 becomes 2.
    ''' </summary>
    Public Sub RotEcrTotal()
        pnImpTotal = Math.Round(pnImpTotal, ECR.NDECROTTOT)
    End Sub
    ''' <summary>
    ''' Looks up the client in DSGlobal.Tables(3), stores that client's discount percentage in
    ''' varDiscount rounded to 2 decimals, and reprices every TblSync line: the stored price is cut
    ''' by the percentage and CalcLineVals recomputes price and tax. A price of 10.00 with 5 %
    ''' becomes 10.00 − 0.50 = 9.50. Only the first matching client is used; with no match nothing
    ''' changes. Each call starts from the prices already in the table, so a second call discounts
    ''' them again.
    ''' </summary>
    Public Sub AplicaDiscount(ByVal varCLIE_COD As String)

        '' VALOARE DISCOUNT pentru clientul ales ....
        ''' Scanam tabela de discountur
        ''' Apicam discount daca exista 
        ''' valoare discount e setata global 
        Dim pLineVals As LineVals   ' Declaram Obiectul de retur
        Dim TmpPret As Double
        Dim TmpTva As Double

        ' Refused in line-by-line mode, where ImpLine has already sent each line to the device at
        ' its undiscounted price.
        If My.Settings.bImpType = True Then
            MsgBox("Discountul nu este valabil in modul linie pe linie!", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        Dim rcnt As Integer = DSGlobal.Tables(3).Rows.Count

        For i As Integer = 0 To rcnt - 1

            If DSGlobal.Tables(3).Rows(i).Item("clie_cod") = varCLIE_COD Then

                '  SET variable here 
                varDiscount = Math.Round(Val(DSGlobal.Tables(3).Rows(i).Item("discont")), 2, MidpointRounding.AwayFromZero)

                ' variante de lucru load din db si aplicat discountul!
                Dim rcnts As Integer = TblSync.Rows.Count
                For j As Integer = 0 To rcnts - 1
                    TmpPret = TblSync.Rows(j).Item("pret_a") - (TblSync.Rows(j).Item("pret_a") * varDiscount / 100)
                    ' Row values are stored as text; Option Strict Off lets them join the
                    ' arithmetic and pass to CalcLineVals, which also applies the device's price
                    ' rounding.
                    pLineVals = CalcLineVals(TmpPret, TblSync.Rows(j)("p_tva"), TblSync.Rows(j)("cantitate"))
                    TmpPret = pLineVals.lnPretA
                    TmpTva = pLineVals.lnTVA
                    TblSync.Rows(j).Item("pret_a") = TmpPret
                    TblSync.Rows(j).Item("tva") = TmpTva
                    TblSync.Rows(j).Item("val_discount") = 0
                    TblSync.Rows(j).Item("p_discount") = varDiscount
                Next
                Exit Sub
            End If
        Next

    End Sub

    'Intoarce un table din datele coninute in variabila STR, depildind-o piesface linie cu linie, si segmentand-o
    'in coloane, in functie de caracterul sepChar
    '
    'Antet ANTET;ANTET2;ANTET3\rlinie1val1;linie1val2;linie1val3\r
    Public Function STR_TO_TABLE(ByVal STR As String, ByVal sepChar As String) As System.Data.DataTable
        ' Same parsing as CSV_TO_TABLE but from a string in memory: the first line names the
        ' columns, each further line becomes a row, and any failure is logged and gives Nothing.
        ' Lines may end in CR, LF or CRLF, since StringReader.ReadLine accepts all three;
        ' BuildDataSet relies on CR.
        Dim sr As StringReader = Nothing
        Dim pDataTable As New DataTable
        Dim firstline As Boolean
        Try
            firstline = False
            sr = New StringReader(STR)
            While (sr.Peek >= 0)
                Dim line As String = sr.ReadLine
                Dim vals() As String = Text.RegularExpressions.Regex.Split(line, sepChar)
                If Not firstline Then
                    For Each colName As String In vals
                        pDataTable.Columns.Add(colName)
                    Next
                    firstline = True
                Else
                    Dim newRow As DataRow = pDataTable.NewRow
                    For i As Integer = 0 To pDataTable.Columns.Count - 1
                        newRow(i) = vals(i)
                    Next
                    pDataTable.Rows.Add(newRow)
                End If
            End While

            Return pDataTable

        Catch e As Exception
            oLog.WriteLog("STR_TO_TABLE", e)
            Return Nothing
        Finally
            If Not (sr Is Nothing) Then
                sr.Close()
            End If
            sr = Nothing
        End Try
    End Function

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Citirea,calcularea datelor, retinerea lor in variabile
    'temporare.Trimiterea din variabile pe pompa
    '
    Public Function PutPmpInList(ByRef btntank As System.Windows.Forms.Button, ByVal pmp As String)
        ' Turns a finished pump delivery into a receipt line. It reserves the pump, waits for the
        ' controller's status reply, reads amount, quantity and product code from it, finds the
        ' product in DSGlobal.Tables(6), and adds a TblSync row tagged with the pump ID, printing
        ' it first in fiscal mode as PutInList does. The polling timer is stopped during the
        ' exchange and restarted on each exit path after that. With no controller created it
        ' returns False at once.
        Dim bok As Boolean = True
        Dim Error2Button As Boolean = False
        If Not TCCREATED Then Return False

        Dim pmpstr, pmprez As String
        Dim masurata As Tfunc.N_vallasz
        Dim zvx As Tfunc.Z_vallasz

        Dim PPmp As String
        Dim PAmount As Double
        Dim PQty As Double
        Dim PTCode As Integer
        Dim PUnitPrice As Decimal
        Dim PCustid As String
        Dim PDenumire As String
        Dim PTvaP As String
        Dim PUM As String

        pmpstr = "NAK"
        POSFRM.TimerTCONT.Stop()
        ' The controller is asked for 3 seconds; a pump it keeps refusing (reserved by another
        ' till) is left as it is.
        Dim nTries As Integer = 0
        Do While (pmpstr <> "ACK") And nTries < 30
            nTries = nTries + 1
            Threading.Thread.Sleep(100)
            pmpstr = TCONT.TReserve(My.Settings.CashrId.Trim, pmp.Trim)
        Loop
        If pmpstr <> "ACK" Then POSFRM.TimerTCONT.Start() : Return False
        If (pmpstr = "ACK") Then  ' S-a legat pmp(cu pmp)
            zvx = Nothing
            masurata = Nothing

            btntank.Enabled = False   'Dezactivare buton pmp citita,pana la platire
            btntank.BackColor = Color.Green
            ' TGetStage is called again every 100 ms until TCONT.FLAGV reads "Z", the condition
            ' ScanPmp also needs before it reads TCONT.ZV; the wait has no limit.
            TCONT.TGetStage(My.Settings.CashrId.Trim, pmp.Trim)
            Do While Not TCONT.FLAGV = "Z"
                Threading.Thread.Sleep(100)
                TCONT.TGetStage(My.Settings.CashrId.Trim, pmp.Trim)
            Loop
            ' Only state "E" is taken as a delivery ready to sell; ScanPmp shows that state in
            ' green.
            If Not TCONT.ZV.Allapotkod = "E" Then
                POSFRM.TimerTCONT.Start()
                Return False
            End If

            PCustid = TCONT.ZV.Kasszaid
            PPmp = TCONT.ZV.Pisztoly.ToString.Trim
            PQty = Math.Round(TCONT.ZV.Mennyiseg, 3)
            PAmount = Math.Round(TCONT.ZV.Osszeg, 2)         'Toate rotunjite
            PTCode = CType(TCONT.ZV.Termekkod.ToString.Trim, Integer)
            ' Unit price is derived from the rounded amount and quantity: 100.00 for 20.000 gives
            ' 5.
            PUnitPrice = PAmount / PQty
            ' The controller's product code is one-based and follows the row order BuildDataSet
            ' gave table 6: code 1 is row 0, the product configured as p1id.
            pmprez = DSGlobal.Tables(6).Rows((PTCode - 1))("MSTO_COD").ToString.Trim
            PTvaP = DSGlobal.Tables(6).Rows((PTCode - 1))("PTVA").ToString.Trim
            PDenumire = DSGlobal.Tables(6).Rows((PTCode - 1))("DESCRIERE").ToString.Trim
            PUM = DSGlobal.Tables(6).Rows((PTCode - 1))("MASU_ID").ToString.Trim

            ' An empty MSTO_COD is the placeholder row BuildDataSet writes for an ID it did not
            ' find; the pump is freed, retrying every 100 ms with no limit, and its button is
            ' reset to red so it can be chosen again.
            If pmprez = "" Then
                MessageBox.Show("Produs asociat la pistol nr: " & PPmp & " INEXISTENT SETATI PRODUSUL CORECT!")
                pmpstr = "NAK"
                Do Until pmpstr = "ACK"
                    pmpstr = TCONT.Tfree(My.Settings.CashrId.Trim, pmp.Trim)      'Anulare
                    Threading.Thread.Sleep(100)
                Loop
                btntank.Enabled = True    'Activare buton pmp citita
                btntank.BackColor = Color.Red
                btntank.Tag = ""
                Error2Button = True


            Else  'PRODUSUL EXISTA
                ' Tag "S" marks the button as having a line in the receipt; PAYSELECTEDPUMPS and
                ' TCONTSTERGE clear it.
                btntank.Tag = "S"

                Dim lMsto_cod As String = pmprez
                Dim lPret_a As String = PUnitPrice
                Dim lP_Tva As String = PTvaP
                Dim lCantitate As String = PQty
                Dim lDescriere As String = PDenumire
                Dim lUM As String = PUM

                '##############################################
                Dim nIndex As Integer = 0

                Dim pLineVals As LineVals

                Dim nError As Integer = 0
                Dim nOverErr As Integer = 0
                Dim FiscalMode As Boolean

                FiscalMode = My.Settings.fiscal

                If TblSync.Rows.Count = 0 Then
                    POSFRM.lblIncasatCEC.Text = "0"
                    POSFRM.lblIncasatCard.Text = "0"
                    POSFRM.lblIncasatCash.Text = "0"
                    POSFRM.lblTotalIncasat.Text = "0"
                    POSFRM.lblRest.Text = "0"
                End If

                nIndex = (TblSync.Rows.Count + 1) 'nIndex=ultimul index+1 ( primul=1)

                Dim generalWeight As Integer = 1
                If nIndex = 0 Then
                    If nError <> 0 Then
                        MsgBox(" Eroare : " & ECR.GETERRORMESSAGE(nError) & " Cod : " & nError.ToString)
                        POSFRM.TimerTCONT.Start()
                        Return False
                    End If
                End If

                pLineVals = CalcLineVals(lPret_a, lP_Tva, lCantitate)

                Dim numberFormat As System.Globalization.NumberFormatInfo = New System.Globalization.CultureInfo("en-US", False).NumberFormat
                numberFormat.NumberDecimalDigits = 2
                numberFormat.NumberGroupSeparator = ""


                Dim newRow As Data.DataRow = TblSync.NewRow()
                newRow("msto_cod") = lMsto_cod
                newRow("pret_a") = pLineVals.lnPretA.ToString("N", numberFormat)
                newRow("tva") = pLineVals.lnTVA.ToString("N", numberFormat)
                newRow("p_tva") = lP_Tva
                numberFormat.NumberDecimalDigits = 4
                newRow("cantitate") = pLineVals.lnCantitate.ToString("N", numberFormat)
                newRow("descriere") = lDescriere
                newRow("cas_cod") = My.Settings.cas_cod
                newRow("casi_cod") = SelectedCasier
                newRow("um") = lUM
                newRow("index") = nIndex
                newRow("imprimat") = "F"
                newRow("val_discount") = 0
                newRow("p_discount") = varDiscount
                ' Pmp records which pump the line came from; PAYSELECTEDPUMPS and TCONTSTERGE read
                ' it to find the pump and its button.
                newRow("Pmp") = pmp

                Try
                    nOverErr = TblSync.Rows.Count
                    Select Case FiscalMode

                        Case False
                            newRow("imprimat") = "F"
                            TblSync.Rows.Add(newRow)
                            POSFRM.TimerTCONT.Start()
                            Return True

                        Case True
                            POSFRM.Enabled = False

                            nError = ImpLine(lDescriere, lUM, lPret_a, lCantitate, lP_Tva)
                            If nError = 0 Then
                                newRow("imprimat") = "F"
                                TblSync.Rows.Add(newRow)
                                POSFRM.Enabled = True
                                POSFRM.TimerTCONT.Start()
                                Return True
                            End If
                            ' The device refused the line, so the reservation is released,
                            ' retrying every 100 ms until the controller acknowledges.
                            pmpstr = "NAK"
                            Do Until pmpstr = "ACK"
                                pmpstr = TCONT.Tfree(My.Settings.CashrId.Trim, pmp.Trim)      'Anulare
                                Threading.Thread.Sleep(100)
                            Loop
                            POSFRM.Enabled = True
                            POSFRM.TimerTCONT.Start()
                            Return False
                    End Select
                Catch ex As Exception
                    MsgBox(ex.Message)
                    oLog.WriteLog("InitPOS", ex)
                    POSFRM.TimerTCONT.Start()
                    Return False
                End Try
                Error2Button = True
            End If
        Else
            pmpstr = "NAK"
            Do Until pmpstr = "ACK"
                pmpstr = TCONT.Tfree(My.Settings.CashrId.Trim, pmp.Trim)
                Threading.Thread.Sleep(100)
            Loop
            btntank.Enabled = True
            btntank.BackColor = Color.Red
            btntank.Tag = ""
            Error2Button = True
        End If
        POSFRM.TimerTCONT.Start()
        Return Error2Button

    End Function


    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function ScanPmp(ByRef btntank As System.Windows.Forms.Button, ByVal pmp As String)

        ' Refreshes one pump button from the controller's status and returns "ACK" or "NAK" as an
        ' Object. With no controller it returns "ACK" without asking. The pump check is a string
        ' comparison, so "01" and "02" are polled while "03" to "10" sort above "02" and are
        ' skipped. A refused status request paints the button black with text "0".
        If (Not TCCREATED) Or (Not My.Settings.tcexist) Or (pmp > "02") Then
            Return "ACK"
        End If

        If (Not TCONT.TGetStage(My.Settings.CashrId.Trim, pmp.Trim) = "ACK") Then
            btntank.BackColor = Color.Black   'Pistol indisponibil
            btntank.Text = "0"
            Return "NAK"
        Else
            ' The button is disabled first and only state "D" enables it again, so only a pump in
            ' that state can be clicked; every known state also shows the amount rounded to 2
            ' decimals.
            btntank.Enabled = False
            If TCONT.FLAGV = "Z" Then
                Select Case TCONT.ZV.Allapotkod
                    Case "A"        '           Disponibila
                        btntank.BackColor = Color.Black
                        btntank.Text = Math.Round(TCONT.ZV.Osszeg, 2).ToString.Trim
                    Case "B"        '           Rezervata   !!! verificare daca e CASIERUL AL NOSTRU!!!
                        btntank.BackColor = Color.Blue
                        btntank.Text = Math.Round(TCONT.ZV.Osszeg, 2).ToString.Trim
                    Case "C"        '           Aprovizionata(cantarita)
                        btntank.BackColor = Color.Yellow
                        btntank.Text = Math.Round(TCONT.ZV.Osszeg, 2).ToString.Trim
                    Case "D"        '           Asteapta pistolul(se cantareste)
                        btntank.BackColor = Color.Red
                        btntank.Text = Math.Round(TCONT.ZV.Osszeg, 2).ToString.Trim
                        btntank.Enabled = True
                    Case "E"        '           Terminat(cantarire si platit)
                        btntank.BackColor = Color.Green
                        btntank.Text = Math.Round(TCONT.ZV.Osszeg, 2).ToString.Trim
                    Case Else
                        btntank.BackColor = Color.GhostWhite
                        btntank.Text = "NU FUNCTIONEAZA"
                End Select
                btntank.Refresh()
            End If
            Return "ACK"
        End If
    End Function


    ''''''''''''''''''''''''''''''''''''''''''''''''''
    'Trimite gratuitarea platii pentru pmp citita la
    'inceput pe linia memorata in tabela TblPompe
    Public Sub PAYSELECTEDPUMPS(ByVal line As Integer)
        ' Sends payment for the pump recorded on receipt line `line` of TblSync. The Pmp text "01"
        ' to "10" selects POSFRM.ST1 to ST10; any other non-empty value keeps the new Button
        ' created here, which is not on the form, so the colour changes below are not seen. Rows
        ' without a pump ID are skipped.
        Dim btntank As New System.Windows.Forms.Button
        Dim pumpnumar As String
        Dim pmpstr As String

        If Not TCCREATED Then Return

        If TblSync.Rows(line)("Pmp").ToString.Trim.Length = 0 Then Return 'sa caute buttonstoc bun
        If TblSync.Rows(line)("Pmp").ToString.Trim = "01" Then btntank = POSFRM.ST1
        If TblSync.Rows(line)("Pmp").ToString.Trim = "02" Then btntank = POSFRM.ST2
        If TblSync.Rows(line)("Pmp").ToString.Trim = "03" Then btntank = POSFRM.ST3
        If TblSync.Rows(line)("Pmp").ToString.Trim = "04" Then btntank = POSFRM.ST4
        If TblSync.Rows(line)("Pmp").ToString.Trim = "05" Then btntank = POSFRM.ST5
        If TblSync.Rows(line)("Pmp").ToString.Trim = "06" Then btntank = POSFRM.ST6
        If TblSync.Rows(line)("Pmp").ToString.Trim = "07" Then btntank = POSFRM.ST7
        If TblSync.Rows(line)("Pmp").ToString.Trim = "08" Then btntank = POSFRM.ST8
        If TblSync.Rows(line)("Pmp").ToString.Trim = "09" Then btntank = POSFRM.ST9
        If TblSync.Rows(line)("Pmp").ToString.Trim = "10" Then btntank = POSFRM.ST10

        pumpnumar = TblSync.Rows(line)("Pmp").ToString.Trim

        If TCCREATED Then

            POSFRM.TimerTCONT.Stop()
            pmpstr = TCONT.Tpay(My.Settings.CashrId, pumpnumar)
            ' The controller is asked for 3 seconds; a payment it keeps refusing leaves the pump as
            ' the controller shows it.
            Dim nTries As Integer = 0
            Do While pmpstr <> "ACK" And nTries < 6
                nTries = nTries + 1
                Threading.Thread.Sleep(500)
                pmpstr = TCONT.Tpay(My.Settings.CashrId, pumpnumar)
            Loop
            ' Without an "ACK" the button keeps its state and Tag, so the pump still counts as
            ' selected.
            If pmpstr <> "ACK" Then POSFRM.TimerTCONT.Start() : Return
            ' After acknowledgement the button shows "0" in blue until it is next repainted.
            btntank.Tag = ""             'Ermite sa reselectezi pmp
            btntank.BackColor = Color.Blue  'Aratam pmp a fost platita!!!!
            btntank.Text = "0"
            POSFRM.TimerTCONT.Start()

        End If

    End Sub

    'Anulare pmp citita la inceput (cu pmp) pe linia corespunzatoare
    'citirii!!! 
    Public Sub TCONTSTERGE(ByVal LINE As Integer)
        ' Cancels the pump reservation behind receipt line LINE: maps the Pmp text to its button
        ' as PAYSELECTEDPUMPS does, then calls Tfree every 500 ms until the controller answers
        ' "ACK". There is no retry limit, so this blocks until the controller accepts. Afterwards
        ' Tag is cleared and the button turns red. A row without a pump ID changes nothing and
        ' only restarts the timer.
        Dim btntank As New System.Windows.Forms.Button
        Dim pumpnumar As String
        Dim pmpstr As String

        If Not TCCREATED Then Return
        POSFRM.TimerTCONT.Stop()
        If TblSync.Rows(LINE)("Pmp").ToString.Trim = "" Then
            POSFRM.TimerTCONT.Start()
            Return
        End If
        If TblSync.Rows(LINE)("Pmp").ToString.Trim = "01" Then btntank = POSFRM.ST1
        If TblSync.Rows(LINE)("Pmp").ToString.Trim = "02" Then btntank = POSFRM.ST2
        If TblSync.Rows(LINE)("Pmp").ToString.Trim = "03" Then btntank = POSFRM.ST3
        If TblSync.Rows(LINE)("Pmp").ToString.Trim = "04" Then btntank = POSFRM.ST4
        If TblSync.Rows(LINE)("Pmp").ToString.Trim = "05" Then btntank = POSFRM.ST5
        If TblSync.Rows(LINE)("Pmp").ToString.Trim = "06" Then btntank = POSFRM.ST6
        If TblSync.Rows(LINE)("Pmp").ToString.Trim = "07" Then btntank = POSFRM.ST7
        If TblSync.Rows(LINE)("Pmp").ToString.Trim = "08" Then btntank = POSFRM.ST8
        If TblSync.Rows(LINE)("Pmp").ToString.Trim = "09" Then btntank = POSFRM.ST9
        If TblSync.Rows(LINE)("Pmp").ToString.Trim = "10" Then btntank = POSFRM.ST10

        pumpnumar = TblSync.Rows(LINE)("Pmp").ToString.Trim

        pmpstr = TCONT.Tfree(My.Settings.CashrId, pumpnumar)
        Do While pmpstr <> "ACK"
            Threading.Thread.Sleep(500)
            pmpstr = TCONT.Tfree(My.Settings.CashrId, pumpnumar)
        Loop
        btntank.Tag = ""             'Ermite sa reselectezi pmp
        btntank.BackColor = Color.Red  'Pompa e din nou disponibila ! 


        POSFRM.TimerTCONT.Start()

    End Sub

    ''' <summary>
    ''' Builds one text block from the ten Dpret settings and sends it to the controller with
    ''' TSETPRICE while the polling timer is paused. The encoding depends on TCONT.tverzio: version
    ''' 1 sends each value in thousandths through CONVINTNR with width 4; any other version sends,
    ''' per value, its integer digit count, its integer digits and its fraction filling the rest of
    ''' four digit places. Controller errors are shown through ERRORTC; errors while building the
    ''' text are not caught here.
    ''' </summary>
    Public Sub TCONTSETPRET()
        Dim retVal As String
        Dim Dpret(10) As Short
        Dim Dpret4B As Short()
        Dim Dpretmz As Short()
        Dim Pozima As String()
        Dim Splus As String()
        Dim DpretD As Double()
        Dim PozitieVirg As Short
        Dim irr As Short

        If Not TCCREATED Then Exit Sub

        If TCONT.tverzio = 1 Then

            ' Rounding to 6 places before Truncate removes floating-point noise, so a product that
            ' comes out just below a whole number, such as 1233.9999999999998, gives 1234 instead
            ' of 1233. The result must fit a Short, so a setting above 32.767 overflows.
            Dpret(0) = Math.Truncate(Math.Round(My.Settings.Dpret1 * 1000, 6))
            Dpret(1) = Math.Truncate(Math.Round(My.Settings.Dpret2 * 1000, 6))
            Dpret(2) = Math.Truncate(Math.Round(My.Settings.Dpret3 * 1000, 6))
            Dpret(3) = Math.Truncate(Math.Round(My.Settings.Dpret4 * 1000, 6))
            Dpret(4) = Math.Truncate(Math.Round(My.Settings.Dpret5 * 1000, 6))
            Dpret(5) = Math.Truncate(Math.Round(My.Settings.Dpret6 * 1000, 6))
            Dpret(6) = Math.Truncate(Math.Round(My.Settings.Dpret7 * 1000, 6))
            Dpret(7) = Math.Truncate(Math.Round(My.Settings.Dpret8 * 1000, 6))
            Dpret(8) = Math.Truncate(Math.Round(My.Settings.Dpret9 * 1000, 6))
            Dpret(9) = Math.Truncate(Math.Round(My.Settings.Dpret10 * 1000, 6))


            ' Values are concatenated in setting order 1 to 10; the loop reads Dpret(irr - 1), so
            ' irr 2 to 10 covers entries 1 to 9.
            retVal = TCONT.CONVINTNR(Dpret(0), 4)  'DPRET primul FIX ! 

            For irr = 2 To 10     'pozitii DPRET FIX!


                retVal = retVal & TCONT.CONVINTNR(Dpret(irr - 1), 4)
            Next irr
        Else

            Dpretmz = New Short(9) {} 'DPRET biti maximi zimales pentru fiecare
            Dpret4B = New Short(9) {} 'DPRET maxim permis linia i 1 - 9
            Pozima = New String(9) {} 'DPRET cu zero-uri semnificative
            Splus = New String(9) {}  ' string cu informatie suplimentare dupa virgula
            DpretD = New Double(9) {}
            ' Each setting is split into integer part (Dpret) and fraction (DpretD); 12.5 gives 12
            ' and 0.5.
            Dpret(0) = Math.Truncate(My.Settings.Dpret1)
            Dpret(1) = Math.Truncate(My.Settings.Dpret2)
            Dpret(2) = Math.Truncate(My.Settings.Dpret3)
            Dpret(3) = Math.Truncate(My.Settings.Dpret4)
            Dpret(4) = Math.Truncate(My.Settings.Dpret5)
            Dpret(5) = Math.Truncate(My.Settings.Dpret6)
            Dpret(6) = Math.Truncate(My.Settings.Dpret7)
            Dpret(7) = Math.Truncate(My.Settings.Dpret8)
            Dpret(8) = Math.Truncate(My.Settings.Dpret9)
            Dpret(9) = Math.Truncate(My.Settings.Dpret10)
            DpretD(0) = My.Settings.Dpret1 - Dpret(0)
            DpretD(1) = My.Settings.Dpret2 - Dpret(1)
            DpretD(2) = My.Settings.Dpret3 - Dpret(2)
            DpretD(3) = My.Settings.Dpret4 - Dpret(3)
            DpretD(4) = My.Settings.Dpret5 - Dpret(4)
            DpretD(5) = My.Settings.Dpret6 - Dpret(5)
            DpretD(6) = My.Settings.Dpret7 - Dpret(6)
            DpretD(7) = My.Settings.Dpret8 - Dpret(7)
            DpretD(8) = My.Settings.Dpret9 - Dpret(8)
            DpretD(9) = My.Settings.Dpret10 - Dpret(9)

            ' Per value: Dpretmz is the count of integer digits (0 when the integer part is 0),
            ' Pozima those digits as text, and Dpret4B = 4 − count the places left for the
            ' fraction. For 12.5: count 2, digits "12", fraction 0.5 × 10^2 = 50 passed to
            ' CONVINTNR with width 2. For 0.75: count 0, no digits, 0.75 × 10^4 = 7500 with width
            ' 4.
            For irr = 0 To 9
                If Dpret(irr) = 0 Then
                    Dpretmz(irr) = 0
                    Pozima(irr) = ""
                Else
                    Dpretmz(irr) = Dpret(irr).ToString.Trim.Length    ''I Nr.pozitii Dpret
                    Pozima(irr) = Dpret(irr).ToString.Trim    'Zerouriinaintea pretului maxim cu virg 
                End If
                Dpret4B(irr) = 4 - Dpretmz(irr)   ' Zerouri dupa virgula
                Splus(irr) = TCONT.CONVINTNR((Math.Truncate(Math.Round(DpretD(irr) * 10 ^ Dpret4B(irr), 6))), Dpret4B(irr))
            Next irr
            ' Each value contributes the first character of its digit count, then its integer
            ' digits, then its fraction text; for 12.5 that is "2", "12" and the CONVINTNR result
            ' for 50.
            retVal = Dpretmz(0).ToString.Trim.Substring(0, 1) & Pozima(0) & Splus(0)
            For PozitieVirg = 2 To 10
                retVal = retVal & Dpretmz(PozitieVirg - 1).ToString.Trim.Substring(0, 1) & Pozima(PozitieVirg - 1) & Splus(PozitieVirg - 1)
            Next PozitieVirg

        End If
        '############################################################################
        Try
            POSFRM.TimerTCONT.Stop()
            TCONT.TSETPRICE("1", retVal)
            POSFRM.TimerTCONT.Start()
        Catch exc As Exception
            POSFRM.TimerTCONT.Start()
            ' The exception message is trimmed and mapped by ERRORTC before it is shown.
            MessageBox.Show(DataCL.ERRORTC(exc.Message.Trim))

        End Try
    End Sub

    ''' <summary>
    ''' Maps a controller error message to the text shown to the user: "TIMEOUT" and "ERR" pass
    ''' through unchanged, and anything else, including a different letter case, becomes the generic
    ''' unknown-error text.
    ''' </summary>
    Public Function ERRORTC(ByVal MES As String) As String

        Select Case MES
            Case "TIMEOUT"
                Return "TIMEOUT"
            Case "ERR"
                Return "ERR"
            Case Else
                Return "EROARE NECUNOSCUTA"

        End Select
    End Function
End Class
