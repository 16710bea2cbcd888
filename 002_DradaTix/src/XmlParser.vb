Imports System.IO
Imports System.Xml
Imports System.Text
Imports System.Security.Cryptography

''' <summary>
''' Converts field name/value lists or a DataTable into flat
''' `&lt;ISS&gt;&lt;Record&gt;…&lt;/Record&gt;&lt;/ISS&gt;` XML, and parses such XML back into
''' parallel name and value lists. The constructor or SetEncryptKey keys a Rijndael object held by
''' the class, and CreateXmlEnc and ParseXmlEnc both use it, so both sides need the same key before
''' calling them. CreateXmlEnc wraps the encrypted XML and an encrypted SHA-256 hash of that XML in
''' an `&lt;Auth&gt;` envelope. ParseXmlEnc fills the lists only when the decrypted hash matches one
''' recomputed from the decrypted text. The list-based methods swallow exceptions and report 0 on
''' success and 1 otherwise.
''' </summary>
Public Class XmlParser
    '
    ' we use a 256 bit key and 128 bit Initialization Vector
    ' IV is generated automatically
    ' Key must be filled with a 256 bit (Byte) key of your choice
    '
    Private Keybuffer() As Byte = {
    &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0,
    &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0,
    &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0,
    &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0}

    ''' <summary>
    ''' resetEncryptKey turns this into key bytes with ASCII encoding, one byte per character. A
    ''' 32-character value gives a 32-byte (256-bit) key, and Rijndael accepts only 16, 24 or 32 key
    ''' bytes.
    ''' </summary>
    Dim strKey As String = "REPLACE_WITH_32_CHARACTER_KEY_00"
    '
    Dim aesEncryptObj As New RijndaelManaged
    ''' <summary>
    ''' Shared ASCII encoder used for key bytes and for the bytes hashed in ParseXmlEnc.
    ''' CreateXmlEnc declares its own local encoder of the same type, so both sides hash the same
    ''' ASCII bytes.
    ''' </summary>
    Public encoder As New System.Text.ASCIIEncoding

    ''' <summary>
    ''' Applies the default strKey at once, so the cipher is ready before SetEncryptKey is ever
    ''' called.
    ''' </summary>
    Sub New()
        '
        ' we use 256-bit key so AES-256 is used
        ' set AES properties
        '
        resetEncryptKey()
    End Sub

    ''' <summary>
    ''' Restores the default key from strKey and reapplies 128-bit blocks, ECB mode and PKCS7
    ''' padding.
    ''' </summary>
    Public Sub resetEncryptKey()
        Dim byteKey As Byte() = encoder.GetBytes(strKey)
        aesEncryptObj.Key = byteKey
        aesEncryptObj.BlockSize = 128
        aesEncryptObj.Mode = CipherMode.ECB
        aesEncryptObj.Padding = PaddingMode.PKCS7  ' *** default
        aesEncryptObj.GenerateIV()
    End Sub

    Public Function SetEncryptKey(key As String) As Boolean

        ' Keys longer than 32 characters are refused and the previous key stays in place. A
        ' Nothing key throws here, since this method has no Try.
        If key.Length > 32 Then
            Return False
        End If

        ' Shorter keys are padded with '1' to exactly 32 characters, e.g. "abc" becomes "abc"
        ' followed by 29 ones, so ASCII encoding yields a 32-byte AES-256 key.
        key = key.PadRight(32, "1"c)

        Dim byteKey As Byte() = encoder.GetBytes(key)
        aesEncryptObj.Key = byteKey
        aesEncryptObj.BlockSize = 128
        aesEncryptObj.Mode = CipherMode.ECB
        aesEncryptObj.Padding = PaddingMode.PKCS7  ' *** default
        aesEncryptObj.GenerateIV()

        Return True

    End Function

    ''' <summary>
    ''' Returns 0 on success and 1 on any exception. On success xmlstr holds the `&lt;Auth&gt;`
    ''' envelope, not the record XML. fieldVal needs at least as many items as fieldName, or
    ''' indexing throws and 1 is returned.
    ''' </summary>
    Public Function CreateXmlEnc(fieldName As List(Of String), fieldVal As List(Of String), ByRef xmlstr As String) As Short
        Dim functionReturnValue As Short = 1
        Try
            Dim encrSig As Byte()
            Dim encrDat As Byte()
            Dim decryptor As ICryptoTransform
            Dim strsig As String
            ' This local encoder shadows the class field. It is created after the writer closes
            ' and is used for the hash input.
            Dim encoder As System.Text.ASCIIEncoding
            Dim hashBytes As Byte()
            Dim sigBytes As Byte()


            Dim settings As XmlWriterSettings

            Dim hasher As SHA256Managed

            Dim sw As StringWriter
            Dim sw1 As StringWriter
            Dim xw As XmlWriter


            'XMLWriter has no property but methods like WriteStartElement and WriteEndElement,
            'WriteElementString so if written back, <Record>  </record> are not nested.
            'To use derived class with property, inherits XMLTextWriter

            'Also XmlWriter is designed for forward-only streaming across byte stream or character  stream
            'need to make 2 writers to obtain string for encryption

            sw = New StringWriter()
            settings = New XmlWriterSettings()
            settings.OmitXmlDeclaration = True
            xw = XmlWriter.Create(sw, settings)

            xw.WriteStartElement("ISS")

            If fieldName.Count = 0 Then
                xw.WriteStartElement("Record")
                xw.WriteEndElement()
            Else
                'fieldName item must be in order. e.g. id field has to be the 1st one
                'use record row grouping as example because field names are repeated across rows

                Dim Idx As Integer


                Dim idFirstCol As String
                ' Grouping relies on repeated names: a Record opens whenever the first list name
                ' recurs and closes whenever the last one does. For [id, name, id, name] this
                ' gives two Records. When only one distinct name is passed, each item gets its own
                ' Record.
                idFirstCol = fieldName.Item(0)
                Dim idLastCol As String
                idLastCol = fieldName.Item(fieldName.Count - 1)

                For Idx = 0 To fieldName.Count - 1
                    If fieldName.Item(Idx) = idFirstCol Then
                        xw.WriteStartElement("Record")
                    End If

                    xw.WriteElementString(fieldName.Item(Idx), fieldVal.Item(Idx))

                    If fieldName.Item(Idx) = idLastCol Then
                        xw.WriteEndElement()
                    End If

                Next

            End If

            ' Closes ISS. Flushing and closing before reading the StringWriter ensures all
            ' buffered output is in the string.
            xw.WriteEndElement()
            xw.Flush()
            xw.Close()
            'Starting from.NET FW v2 all you have to do is use the XmlWriterSettings class and its property
            'Encoding and the methods that take a TextWriter parameters (i.e.XmlWriter.Create(TextWriter…))
            encoder = New System.Text.ASCIIEncoding
            Dim data As String
            data = sw.GetStringBuilder.ToString

            ' If a later step throws, the caller gets 1 while xmlstr still holds this unencrypted
            ' XML.
            xmlstr = sw.GetStringBuilder.ToString

            ' The encryptor built from the current key serves twice: for the record XML through a
            ' CryptoStream, and for the hash through TransformFinalBlock.
            decryptor = aesEncryptObj.CreateEncryptor(aesEncryptObj.Key, aesEncryptObj.IV)

            '
            ' Create streams to encrypt XML string
            '
            Using msEncrypt As New MemoryStream
                Using csEncrypt As New CryptoStream(msEncrypt, decryptor, CryptoStreamMode.Write)
                    Using swEncrypt As New StreamWriter(csEncrypt)
                        '
                        swEncrypt.Write(data)
                        '
                    End Using
                    ' Read only after the StreamWriter is disposed, because disposing it closes
                    ' the CryptoStream, which writes the final padded block. MemoryStream.ToArray
                    ' still works on the closed stream.
                    encrDat = msEncrypt.ToArray
                End Using
            End Using

            ' The StreamWriter above encodes text as UTF-8, while the hash covers ASCII bytes.
            ' Both agree for ASCII-only content, and ParseXmlEnc hashes ASCII bytes too.
            sigBytes = encoder.GetBytes(data)

            hasher = New SHA256Managed
            ' SHA-256 gives 32 bytes. Encrypting them with PKCS7 padding yields 48 bytes, which
            ' become 64 Base64 characters in the Hash element.
            hashBytes = hasher.ComputeHash(sigBytes)

            ' create digital signature
            '
            encrSig = decryptor.TransformFinalBlock(hashBytes, 0, hashBytes.Length)
            '
            strsig = Convert.ToBase64String(encrSig)


            sw1 = New StringWriter()
            ' Reusing the settings keeps the envelope free of an XML declaration. The result is
            ' `<Auth><Data>…</Data><Hash>…</Hash></Auth>`, with both values in Base64.
            xw = XmlWriter.Create(sw1, settings)
            xw.WriteStartElement("Auth")
            xw.WriteElementString("Data", Convert.ToBase64String(encrDat))
            xw.WriteElementString("Hash", strsig)
            xw.WriteEndElement()
            xw.Flush()
            xw.Close()
            xmlstr = sw1.GetStringBuilder.ToString

            sw.Close()


            functionReturnValue = 0

        Catch ex As Exception
        End Try
        Return functionReturnValue
    End Function

    ''' <summary>
    ''' Expects an envelope made by CreateXmlEnc with the same key. Appends to fieldName and
    ''' fieldVal without clearing them. Returns 0 only when the hash matches; a mismatch returns 1
    ''' with the lists untouched, and any exception also returns 1.
    ''' </summary>
    Public Function ParseXmlEnc(ByRef fieldName As List(Of String), ByRef fieldVal As List(Of String), xmlstr As String) As Short
        Dim functionReturnValue As Short = 1

        Try


            Dim encrSig As Byte()
            Dim decrSig As Byte()
            Dim encrDat As Byte()
            Dim decrDat As Byte()
            Dim decryptor As ICryptoTransform
            Dim strdat As String = ""
            Dim strsig As String = ""

            decryptor = aesEncryptObj.CreateDecryptor(aesEncryptObj.Key, aesEncryptObj.IV)

            Using reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(New System.IO.StringReader(xmlstr))

                While reader.Read()

                    ' Each value is taken by reading one node past the start tag, so Data and Hash
                    ' must hold plain text. If an element is missing, its string stays empty.
                    If reader.Name = "Data" And reader.NodeType = System.Xml.XmlNodeType.Element Then

                        reader.Read()
                        strdat = reader.Value

                    End If

                    If reader.Name = "Hash" And reader.NodeType = System.Xml.XmlNodeType.Element Then

                        reader.Read()
                        strsig = reader.Value

                    End If

                End While

            End Using

            ' Invalid Base64 throws here, and the method returns 1.
            encrDat = Convert.FromBase64String(strdat)

            Using ms As New MemoryStream(encrDat)
                Using cs As New CryptoStream(ms, decryptor, CryptoStreamMode.Read)
                    ' StreamReader reads the decrypted bytes as UTF-8, matching the StreamWriter
                    ' used when encrypting.
                    Using sr As New StreamReader(cs)
                        strdat = sr.ReadToEnd()
                    End Using
                End Using
            End Using


            '
            ' Verify Hash
            '
            decrSig = Convert.FromBase64String(strsig)
            ' Decrypting the Hash value removes the PKCS7 padding and returns the digest bytes
            ' that CreateXmlEnc encrypted.
            decrDat = decryptor.TransformFinalBlock(decrSig, 0, decrSig.Length)

            Dim hashData As Byte()
            ' Hashing the ASCII bytes of the decrypted text mirrors how CreateXmlEnc built its
            ' digest.
            hashData = encoder.GetBytes(strdat)

            Dim hasher As SHA256Managed
            Dim computeHash As Byte()

            hasher = New SHA256Managed
            computeHash = hasher.ComputeHash(hashData)

            '
            ' verify Signature
            '


            If decrDat.Length = computeHash.Length Then

                ' For equal-length arrays, comparing Base64 strings is a byte-by-byte equality
                ' test. On any difference the method falls through and returns 1.
                If Convert.ToBase64String(decrDat) = Convert.ToBase64String(computeHash) Then

                    Using reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(New System.IO.StringReader(strdat))

                        While reader.Read()

                            ' Inside each Record, every child element adds its name and the value
                            ' of the node after it. An empty element such as `<x/>` adds an empty
                            ' value. The inner loop stops at `</Record>`, so names and values line
                            ' up by index.
                            If reader.Name = "Record" Then

                                Do While reader.Read()

                                    If reader.Name = "Record" And reader.NodeType = System.Xml.XmlNodeType.EndElement Then
                                        Exit Do
                                    End If

                                    If reader.NodeType = System.Xml.XmlNodeType.Element Then

                                        fieldName.Add(reader.Name)
                                        If Not reader.IsEmptyElement Then reader.Read()
                                        fieldVal.Add(reader.Value)

                                    End If

                                Loop

                            End If

                        End While

                        ' Set once the reader reaches the end, even when no Record was found.
                        functionReturnValue = 0

                    End Using

                End If

            End If

        Catch ex As Exception
        End Try

        Return functionReturnValue

    End Function

    ''' <summary>
    ''' Same Record grouping as CreateXmlEnc, but xmlstr receives the plain `&lt;ISS&gt;` XML.
    ''' Returns 0 on success and 1 on any exception, including when fieldVal has fewer items than
    ''' fieldName.
    ''' </summary>
    Public Function CreateXml(fieldName As List(Of String), fieldVal As List(Of String), ByRef xmlstr As String) As Short
        Dim functionReturnValue As Short = 1

        Try
            Dim settings As XmlWriterSettings

            Dim sw As StringWriter
            Dim xw As XmlWriter

            sw = New StringWriter()
            settings = New XmlWriterSettings()
            settings.OmitXmlDeclaration = True
            xw = XmlWriter.Create(sw, settings)

            xw.WriteStartElement("ISS")

            If fieldName.Count = 0 Then
                xw.WriteStartElement("Record")
                xw.WriteEndElement()

            Else

                Dim Idx As Integer


                Dim idFirstCol As String
                idFirstCol = fieldName.Item(0)
                Dim idLastCol As String
                idLastCol = fieldName.Item(fieldName.Count - 1)

                For Idx = 0 To fieldName.Count - 1
                    If fieldName.Item(Idx) = idFirstCol Then
                        xw.WriteStartElement("Record")
                    End If

                    xw.WriteElementString(fieldName.Item(Idx), fieldVal.Item(Idx))

                    If fieldName.Item(Idx) = idLastCol Then
                        xw.WriteEndElement()
                    End If

                Next

            End If

            xw.WriteEndElement()
            xw.Flush()
            xw.Close()

            xmlstr = sw.GetStringBuilder.ToString

            functionReturnValue = 0

        Catch ex As Exception
        End Try
        Return functionReturnValue
    End Function

    ''' <summary>
    ''' Writes one Record per table row, with one element per column named after the column and
    ''' holding the cell's ToString text, so DBNull becomes empty. A table with columns but no rows
    ''' gives an empty ISS element; one with no columns gives a single empty Record.
    ''' </summary>
    Public Function CreateXml(objDataTable As DataTable, Optional encryptionType As Integer = 0) As String
        Dim xmlstr As String = ""

        Try
            Dim settings As XmlWriterSettings

            Dim sw As StringWriter
            Dim xw As XmlWriter

            sw = New StringWriter()
            settings = New XmlWriterSettings()
            settings.OmitXmlDeclaration = True
            xw = XmlWriter.Create(sw, settings)

            xw.WriteStartElement("ISS")

            If objDataTable.Columns.Count = 0 Then
                xw.WriteStartElement("Record")
                xw.WriteEndElement()


            Else


                Dim r, c As Integer
                For r = 0 To objDataTable.Rows.Count - 1

                    xw.WriteStartElement("Record")

                    For c = 0 To objDataTable.Columns.Count - 1
                        xw.WriteElementString(objDataTable.Columns(c).ColumnName, objDataTable.Rows(r)(c).ToString)
                    Next

                    xw.WriteEndElement()

                Next

            End If

            xw.WriteEndElement()
            xw.Flush()
            xw.Close()

            xmlstr = sw.GetStringBuilder.ToString

        Catch ex As Exception
            ' Errors are reported as an empty string, not a status code.
            Return ""
        End Try

        Return xmlstr

    End Function

    ''' <summary>
    ''' Reads plain `&lt;ISS&gt;` XML with no hash check, appending to the caller's lists. Returns 1
    ''' only when reading throws, which can leave entries from Records read before the error.
    ''' </summary>
    Public Function ParseXml(ByRef fieldName As List(Of String), ByRef fieldVal As List(Of String), xmlstr As String, Optional encryptionType As Integer = 0) As Short
        Dim functionReturnValue As Short = 1
        Try
            Dim strdat As String = xmlstr

            Using reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(New System.IO.StringReader(strdat))

                While reader.Read()

                    ' Same Record walk as in ParseXmlEnc: each child element appends its name and
                    ' the following node's value.
                    If reader.Name = "Record" Then

                        Do While reader.Read()

                            If reader.Name = "Record" And reader.NodeType = System.Xml.XmlNodeType.EndElement Then
                                Exit Do
                            End If

                            If reader.NodeType = System.Xml.XmlNodeType.Element Then

                                fieldName.Add(reader.Name)
                                If Not reader.IsEmptyElement Then reader.Read()
                                fieldVal.Add(reader.Value)

                            End If

                        Loop

                    End If

                End While

                ' Reached after the whole document is read, so 0 is returned even when no Record
                ' is present.
                functionReturnValue = 0

            End Using

        Catch ex As Exception
        End Try

        Return functionReturnValue
    End Function

End Class
