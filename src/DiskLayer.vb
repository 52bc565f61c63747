Imports System.IO

''' <summary>
''' Reads and writes the radio data files (.rdf). A file holds one Radio2DataType record of 1079
''' bytes, packed and little-endian: FileID (10 characters), RadioType, ModelName (25 characters,
''' space padded), fwrev, Future (13 bytes), BufLen and Buf (the 1024 memory bytes).
''' </summary>
Module DiskLayer

    Public Const RDF_FileID As String = "TORVEVAN01"
    Const RDF_Size As Integer = 1079

    ''' <summary>
    ''' Reads the record at Path. False when the file is missing, cannot be read or is not a radio
    ''' data file.
    ''' </summary>
    Private Function ReadRecord(ByVal Path As String, ByRef Record As Radio2DataType) As Boolean
        Try
            If Not File.Exists(Path) OrElse New FileInfo(Path).Length <> RDF_Size Then Return False
            Using Reader As New BinaryReader(File.OpenRead(Path))
                Record.FileID = Text.Encoding.ASCII.GetString(Reader.ReadBytes(10))
                If Record.FileID <> RDF_FileID Then Return False
                Record.RadioType = Reader.ReadByte()
                Record.ModelName = Text.Encoding.ASCII.GetString(Reader.ReadBytes(25))
                Record.fwrev = Reader.ReadSingle()
                Record.Future = Reader.ReadBytes(13)
                Record.BufLen = Reader.ReadInt16()
                Record.Buf = Reader.ReadBytes(1024)
            End Using
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    Private Function WriteRecord(ByVal Path As String, ByRef Record As Radio2DataType) As Boolean
        Try
            Using Writer As New BinaryWriter(File.Create(Path))
                Writer.Write(Text.Encoding.ASCII.GetBytes(Strings.Left(Record.FileID & Space(10), 10)))
                Writer.Write(Record.RadioType)
                Writer.Write(Text.Encoding.ASCII.GetBytes(Strings.Left(Record.ModelName & Space(25), 25)))
                Writer.Write(Record.fwrev)
                Writer.Write(Record.Future, 0, 13)
                Writer.Write(Record.BufLen)
                Writer.Write(Record.Buf, 0, 1024)
            End Using
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Reads the radio data file at Path into Comm.inbuf.
    ''' </summary>
    Public Function readData(ByRef Data As Types.t_Radio, ByVal Path As String) As Boolean
        If Not ReadRecord(Path, SourceRadio2) Then Return False
        Array.Copy(SourceRadio2.Buf, inbuf, 1024)
        Return True
    End Function

    ''' <summary>
    ''' Asks for a radio data file and reads it into inbuf, taking the model from the file.
    ''' </summary>
    Public Function readRadioData() As Boolean
        Dim Name As String, RType As Byte
        openFileDialog1.Filter = "Radio Data Files (*.rdf)|*.rdf"
        If openFileDialog1.ShowDialog() <> DialogResult.OK Then
            MyCancel = True
            Return False
        End If
        If Not ReadRecord(openFileDialog1.FileName, SourceRadio2) Then Return False
        Name = RTrim(SourceRadio2.ModelName)
        ' The file holds the type as RadioDataToOutbuf writes it: &HB7 for type 37.
        RType = Val(Hex(SourceRadio2.RadioType And &H7F))
        If Not SearchBy_File_Info(SourceRadio2.fwrev, RType, Name) Then Return False
        Array.Copy(SourceRadio2.Buf, inbuf, 1024)
        ModelName = Name
        RadioType = RType
        fwrev = SourceRadio2.fwrev
        frmMain.ModelProperties()
        Return True
    End Function

    ''' <summary>
    ''' Asks for a file name and writes DestRadio there.
    ''' </summary>
    Public Function saveRadioData() As Boolean
        SaveFileDialog1.Filter = "Radio Data Files (*.rdf)|*.rdf"
        SaveFileDialog1.DefaultExt = "rdf"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then
            MyCancel = True
            Return False
        End If
        DestRadio.FileID = RDF_FileID
        Return WriteRecord(SaveFileDialog1.FileName, DestRadio)
    End Function

    ''' <summary>
    ''' Asks for a memory dump as RDF to Text writes it (a hex offset, then 16 bytes in hex on each
    ''' line) and fills outBuf(0 to 1023) from it. False unless every byte is given in valid hex.
    ''' </summary>
    Public Function readHexRadioData() As Boolean
        Dim Covered(1023) As Boolean, Fields() As String, Digits As String, Addr As Integer, I As Integer
        open_HEXFileDialog.Filter = "Radio Data Text (*.txt)|*.txt|All Files (*.*)|*.*"
        If open_HEXFileDialog.ShowDialog() <> DialogResult.OK Then
            MyCancel = True
            Return False
        End If
        Try
            For Each Line As String In File.ReadAllLines(open_HEXFileDialog.FileName)
                Fields = Line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                If Fields.Length = 0 Then Continue For
                Addr = Convert.ToInt32(Fields(0), 16)
                Digits = String.Join("", Fields, 1, Fields.Length - 1)
                If Digits.Length Mod 2 <> 0 Then Return False
                For I = 0 To Digits.Length \ 2 - 1
                    Covered(Addr + I) = True
                    outBuf(Addr + I) = Convert.ToByte(Digits.Substring(I * 2, 2), 16)
                Next
            Next
        Catch ex As Exception
            Return False
        End Try
        Return Array.TrueForAll(Covered, Function(Done) Done)
    End Function

End Module
