Imports System.IO
Imports ZaldeZa.PrivoVel.Utilities.CsvIO

<TestFixture>
Public Class CsvIOTests

    ''' <summary>
    ''' Parses the whole text into one string array per record. The escape setting is applied before
    ''' ReadAllRecords starts reading.
    ''' </summary>
    Private Shared Function Read(text As String, hasHeader As Boolean, Optional removeEscapeDoubleQuotes As Boolean = True, Optional delimiter As Delimiter = Delimiter.Comma) As String()()
        Using reader As New CsvReader(New StringReader(text), hasHeader, delimiter, QuotationMark.Double)
            reader.RemoveEscapeDoubleQuotes = removeEscapeDoubleQuotes
            Return reader.ReadAllRecords().Select(Function(record) record.GetAllTokens()).ToArray()
        End Using
    End Function

    <Test>
    Public Sub QuotedDelimitersAndBlankLines()
        ' The blank line between records is skipped. In "d,,""""" the empty field and the empty
        ' quoted field both come back as empty strings, and the quoted first field keeps its
        ' comma.
        Assert.That(Read("""a,b"",c" & vbCrLf & vbCrLf & "d,,""""" & vbLf, False), [Is].EqualTo({New String() {"a,b", "c"}, New String() {"d", "", ""}}))
        ' With Tab as the delimiter, a comma is plain text and the quoted tab stays inside its
        ' field.
        Assert.That(Read("""a" & vbTab & "b""" & vbTab & "c,d", False, delimiter:=Delimiter.Tab), [Is].EqualTo({New String() {"a" & vbTab & "b", "c,d"}}))
    End Sub

    <Test>
    Public Sub DoubledQuotesRemovedOrKept()
        Assert.That(Read("""say """"hi"""""",x", False)(0), [Is].EqualTo({"say ""hi""", "x"}))
        ' When removal is off, the doubled quotes inside the field are returned as written.
        Assert.That(Read("""say """"hi"""""",x", False, removeEscapeDoubleQuotes:=False)(0), [Is].EqualTo({"say """"hi""""", "x"}))
    End Sub

    <Test>
    Public Sub HeaderIsSkipped()
        ' With hasHeader True the first line is dropped, so only the data row comes back.
        Assert.That(Read("name,address" & vbCrLf & "東京駅,丸の内", True), [Is].EqualTo({New String() {"東京駅", "丸の内"}}))
    End Sub

    <Test>
    Public Sub UnclosedQuoteIsAnError()
        ' The quote opened on the first line never closes before the text ends, which raises
        ' InvalidDataException.
        Assert.Throws(Of InvalidDataException)(Sub() Read("""a,b" & vbCrLf & "c", False))
    End Sub

    <Test>
    Public Sub WrittenRecordsReadBack()
        Dim text As New StringWriter()
        Using writer As New CsvWriter(text)
            writer.WriteRecords({New CsvRecord(tokens:={"a,b", "say ""hi""", Nothing}), New CsvRecord(tokens:={"東京駅"})})
            ' Every token is quoted and inner quotes are doubled. A Nothing token is written as an
            ' empty quoted field, and each record ends with Environment.NewLine.
            Assert.That(text.ToString(), [Is].EqualTo("""a,b"",""say """"hi"""""",""""" & Environment.NewLine & """東京駅""" & Environment.NewLine))
            ' Reading the written text back gives the original tokens, with Nothing turned into an
            ' empty string.
            Assert.That(Read(text.ToString(), False), [Is].EqualTo({New String() {"a,b", "say ""hi""", ""}, New String() {"東京駅"}}))
        End Using
        ' With QuotationMark.None, tokens are joined with commas, with no quotes added and no
        ' inner quotes doubled.
        Assert.That(New CsvRecord(quote:=QuotationMark.None, tokens:={"say ""hi""", "x"}).ToString(), [Is].EqualTo("say ""hi"",x"))
    End Sub
End Class
