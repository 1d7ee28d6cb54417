' Converts between delimited text and in-memory rows of string fields. CsvRecord holds one row and
' renders it through ToString using its own delimiter and quote settings. CsvWriter sends each
' record's rendering to a TextWriter as one line. CsvReader parses all remaining text of a
' TextReader into CsvRecord objects that carry the reader's settings. The writer and the reader
' each dispose the stream they were given when they are disposed, so that stream should not be
' used or disposed separately afterwards.
Imports System.Text
Imports System.IO

Namespace PrivoVel.Utilities.CsvIO
    Public Class CsvRecord
        ''' <summary>
        ''' Tokens go through Add, so a Nothing inside the sequence becomes an empty string; passing
        ''' Nothing for tokens gives an empty record.
        ''' </summary>
        Public Sub New(Optional delimiter As Delimiter = Delimiter.Comma, Optional quote As QuotationMark = QuotationMark.Double, Optional tokens As IEnumerable(Of String) = Nothing)
            Me.Delimiter = delimiter
            Me.QuotationMark = quote
            If tokens IsNot Nothing Then
                For Each token In tokens
                    Add(token)
                Next
            End If
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return tokens_.Count()
            End Get
        End Property

        Public Property Delimiter() As Delimiter
            Get
                Return Delimiter_
            End Get
            Set
                Delimiter_ = value
            End Set
        End Property
        Private Delimiter_ As Delimiter

        Public ReadOnly Property DelimiterCharacter() As Char
            Get
                Dim character As Char = ControlChars.NullChar

                ' Delimiter values other than Comma and Tab leave NullChar, which ToString then
                ' writes between tokens and CsvReader matches as the separator.
                Select Case Delimiter
                    Case Delimiter.Comma
                        character = ","c
                    Case Delimiter.Tab
                        character = ControlChars.Tab
                End Select

                Return character
            End Get
        End Property

        Public Property QuotationMark() As QuotationMark
            Get
                Return QuotationMark_
            End Get
            Set
                QuotationMark_ = value
            End Set
        End Property
        Private QuotationMark_ As QuotationMark

        ''' <summary>
        ''' On an out-of-range index the getter returns Nothing and the setter does nothing, with no
        ''' exception, unlike RemoveAt and Insert. The setter stores Nothing as given, without the
        ''' replacement that Add makes.
        ''' </summary>
        Default Public Property Item(index As Int32) As String
            Get
                Dim token As String = Nothing
                If index >= 0 AndAlso index < Count Then
                    token = tokens_(index)
                End If
                Return token
            End Get
            Set
                If index >= 0 AndAlso index < Count Then
                    tokens_(index) = value
                End If
            End Set
        End Property

        Public Sub Add(value As String)
            ' Storing an empty string keeps Nothing away from the escaping and quoting in ToString
            ' for tokens added here.
            If value Is Nothing Then
                value = String.Empty
            End If

            tokens_.Add(value)
        End Sub

        Public Sub RemoveAt(index As Int32)
            If index < 0 OrElse index >= Count Then
                Throw New ArgumentOutOfRangeException("index")
            End If

            tokens_.RemoveAt(index)
        End Sub

        Public Sub Clear()
            tokens_.Clear()
        End Sub

        Public Sub Insert(index As Int32, value As String)
            ' The index must name an existing token, so Insert(Count, x) throws; appending at the
            ' end goes through Add.
            If index < 0 OrElse index >= Count Then
                Throw New ArgumentOutOfRangeException("index")
            End If

            If value Is Nothing Then
                value = String.Empty
            End If

            tokens_.Insert(index, value)
        End Sub

        Public Overrides Function ToString() As String
            ' The early return is needed because with no tokens the trailing-delimiter removal
            ' below would call Remove with a negative start.
            If Count = 0 Then
                Return String.Empty
            End If

            Dim sb As New StringBuilder()
            For Each token In tokens_
                ' Quotes are doubled only inside quoted tokens. With Comma and Double, tokens a"b
                ' and c give "a""b","c"; with None they give a"b,c.
                Dim escapeToken As String = If(QuotationMark = QuotationMark.None, token, AddEscapeDoubleQuote(token))
                sb.Append(EnclosedWithinQuotes(escapeToken, QuotationMark))
                sb.Append(DelimiterCharacter)
            Next

            ' Drops the delimiter appended after the last token. Example: tokens x and y with Tab
            ' and None build x, tab, y, tab, which is trimmed to x, tab, y.
            sb.Remove(sb.Length - 1, 1)

            Return sb.ToString()
        End Function

        Public Function GetAllTokens() As String()
            ' An empty record yields Nothing rather than an empty array. Otherwise the caller gets
            ' a new array, so changing it leaves the record unchanged.
            If Count = 0 Then
                Return Nothing
            End If

            Return tokens_.ToArray()
        End Function

        Private Shared Function EnclosedWithinQuotes(value As String, quotationMark As QuotationMark) As String
            If value Is Nothing Then
                Throw New ArgumentNullException("value")
            End If

            ' Any mark other than None wraps the value in the double-quote character.
            If quotationMark = QuotationMark.None Then
                Return value
            End If

            Return DoubleQuote & value & DoubleQuote
        End Function

        Private Shared Function AddEscapeDoubleQuote(value As String) As String
            If value Is Nothing Then
                Throw New ArgumentNullException("value")
            End If

            Return value.Replace("""", """""")
        End Function

        ''' <summary>
        ''' トークンのリスト
        ''' </summary>
        Private tokens_ As New List(Of String)()

        ''' <summary>
        ''' 二重引用符（ダブルクォーテーション）
        ''' </summary>
        Private Shared ReadOnly DoubleQuote As Char = """"c
    End Class

    Public Class CsvWriter
        Implements IDisposable
        ''' <summary>
        ''' CsvWriterクラスの新しいインスタンスを初期化する。
        ''' </summary>
        ''' <param name="writer">csvデータを書き込むTextWriterオブジェクト</param>
        Public Sub New(writer As TextWriter)
            writer_ = writer
        End Sub

        Public ReadOnly Property Writer() As TextWriter
            Get
                Return writer_
            End Get
        End Property

        ''' <summary>
        ''' Writes the value exactly as given, with no quoting, escaping or delimiter added, so the
        ''' caller supplies any separators. The optional line break is Environment.NewLine.
        ''' </summary>
        Public Sub WriteField(value As String, Optional appendNewLine As Boolean = False)
            If value Is Nothing Then
                Throw New ArgumentNullException("value")
            End If

            If appendNewLine Then
                value += Environment.NewLine
            End If

            Writer.Write(value)
        End Sub

        ''' <summary>
        ''' レコードを書き込む。
        ''' </summary>
        ''' <param name="record">書き込むレコード</param>
        Public Sub WriteRecord(record As CsvRecord)
            If record Is Nothing Then
                Throw New ArgumentNullException("record")
            End If

            ' WriteLine(Object) renders the record through its ToString, so the record's own
            ' Delimiter and QuotationMark decide the format. An empty record gives a blank line,
            ' which CsvReader skips on reading.
            Writer.WriteLine(record)
        End Sub

        ''' <summary>
        ''' レコードの集合を順に書き込む。
        ''' </summary>
        ''' <param name="records">書き込む複数のレコード</param>
        Public Sub WriteRecords(records As IEnumerable(Of CsvRecord))
            If records Is Nothing Then
                Throw New ArgumentNullException("records")
            End If

            ' A Nothing element stops the loop with ArgumentNullException after the earlier
            ' records have already been written.
            For Each record In records
                WriteRecord(record)
            Next
        End Sub

        ''' <summary>
        ''' TextWriterを解放する。
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not alreadyDisposed_ Then
                ' When disposing is False the TextWriter is left alone and only the flag is set.
                If disposing Then
                    Writer.Dispose()
                End If

                ' Dispose()もしくはClose()が二度呼ばれてもエラーにならないように、disposedフィールドをチェックします。
                alreadyDisposed_ = True
            End If
        End Sub
        Private alreadyDisposed_ As Boolean

        Private writer_ As TextWriter
    End Class

    Public Class CsvReader
        Implements IDisposable
        ''' <summary>
        ''' CsvReaderクラスの新しいインスタンスを初期化する。
        ''' </summary>
        ''' <param name="reader">csvデータを読み込むTextReaderオブジェクト</param>
        ''' <param name="hasHeader">先頭行が見出し行の場合true（ReadAllRecordsは読み飛ばす）</param>
        ''' <param name="delimiter">区切り文字</param>
        ''' <param name="quote">引用符</param>
        Public Sub New(reader As TextReader, hasHeader As Boolean, delimiter As Delimiter, quote As QuotationMark)
            ' From here on the reader belongs to this instance, and Dispose disposes it.
            reader_ = reader
            hasHeader_ = hasHeader
            delimiter_ = delimiter
            quotationMark_ = quote
        End Sub

        ''' <summary>
        ''' trueの場合、引用符で囲まれたフィールド内の二重の引用符（""）を一つの引用符として読む。
        ''' falseの場合は二重のまま残す。
        ''' </summary>
        Public Property RemoveEscapeDoubleQuotes() As Boolean = True

        ''' <summary>
        ''' 全てのレコードを読み込む。空行はレコードにならない。
        ''' 引用符が閉じられていない場合はInvalidDataExceptionを投げる。
        ''' </summary>
        ''' <returns>読み込んだレコードの配列</returns>
        Public Function ReadAllRecords() As CsvRecord()
            Dim records As New List(Of CsvRecord)()
            ' ReadToEnd consumes everything left in the reader, so a second call on the same
            ' instance returns an empty array.
            Dim text As String = reader_.ReadToEnd()
            Dim record As New CsvRecord(delimiter_, quotationMark_)
            Dim token As New StringBuilder()
            Dim inQuotes As Boolean = False
            ' This flag separates a blank line from a line whose fields are empty: a line holding
            ' only a delimiter, or only a pair of quotes, still becomes a record.
            Dim lineHasContent As Boolean = False

            Dim i As Integer = 0
            While i < text.Length
                Dim c As Char = text(i)
                ' The quoted state is tested first, so delimiters, CR and LF inside quotes become
                ' part of the token and a quoted field can span lines.
                If inQuotes Then
                    If c <> DoubleQuote Then
                        token.Append(c)
                    ElseIf i + 1 < text.Length AndAlso text(i + 1) = DoubleQuote Then
                        ' An escaped quote inside a quoted field.
                        token.Append(If(RemoveEscapeDoubleQuotes, """", """"""))
                        ' Skips the second quote of the pair so it is not read as a closing quote.
                        i += 1
                    Else
                        ' A closing quote does not end the token, and characters after it are
                        ' appended. Quotes may also open mid-token: ab"c,d"e reads as the single
                        ' token abc,de.
                        inQuotes = False
                    End If
                ElseIf c = DoubleQuote AndAlso quotationMark_ <> QuotationMark.None Then
                    inQuotes = True
                    lineHasContent = True
                ElseIf c = record.DelimiterCharacter Then
                    record.Add(token.ToString())
                    token.Clear()
                    lineHasContent = True
                ElseIf c = ControlChars.Cr OrElse c = ControlChars.Lf Then
                    ' CR LF counts as one break, and a lone CR or LF also ends a line. Example:
                    ' a,b CR LF CR LF c gives the records [a,b] and [c], and the empty second line
                    ' gives nothing.
                    If c = ControlChars.Cr AndAlso i + 1 < text.Length AndAlso text(i + 1) = ControlChars.Lf Then
                        i += 1
                    End If
                    ' A blank line gives no record.
                    If lineHasContent Then
                        record.Add(token.ToString())
                        records.Add(record)
                        record = New CsvRecord(delimiter_, quotationMark_)
                        token.Clear()
                        lineHasContent = False
                    End If
                Else
                    token.Append(c)
                    lineHasContent = True
                End If
                i += 1
            End While

            ' An unclosed quote throws after the whole text is scanned, so no records are returned
            ' for that input.
            If inQuotes Then
                Throw New InvalidDataException("引用符が閉じられていません。")
            End If
            ' Keeps a last line that has no trailing line break.
            If lineHasContent Then
                record.Add(token.ToString())
                records.Add(record)
            End If

            ' The header is the first record produced, which is the first non-blank line, and it
            ' is dropped after parsing. With no records there is nothing to drop.
            If hasHeader_ AndAlso records.Count > 0 Then
                records.RemoveAt(0)
            End If

            Return records.ToArray()
        End Function

        ''' <summary>
        ''' TextReaderを解放する。
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not alreadyDisposed_ Then
                ' As in CsvWriter, when disposing is False the reader is left undisposed and only
                ' the flag is set.
                If disposing Then
                    reader_.Dispose()
                End If

                alreadyDisposed_ = True
            End If
        End Sub
        Private alreadyDisposed_ As Boolean

        Private reader_ As TextReader
        Private hasHeader_ As Boolean
        Private delimiter_ As Delimiter
        Private quotationMark_ As QuotationMark

        ''' <summary>
        ''' 二重引用符（ダブルクォーテーション）
        ''' </summary>
        Private Shared ReadOnly DoubleQuote As Char = """"c
    End Class
End Namespace
