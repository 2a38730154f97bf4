Public Class Document
    Public Shared Function ConvertToByte(ByVal Filename As String) As Byte()
        Try
            ' Create an instance of the FileStream object to read file to stream
            Dim objStream As New System.IO.FileStream(Filename, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            
            'set book size to value of stream
            Dim imageSize As Long = objStream.Length
            Dim imageData(CInt(imageSize) - 1) As Byte

            ' Read data from stream to image array
            objStream.Read(imageData, 0, imageData.Length)
            objStream.Close()

            ' Create an instance of memory stream
            Dim stmBLOBData As New System.IO.MemoryStream(imageData)

            ' Convert stream to array of bytes
            Return stmBLOBData.ToArray()

        Catch excArgument As System.Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(excArgument.ToString, "Document could not be retrieved.")
            Return Nothing
        End Try

    End Function

    Public Shared Function OpenFile(ByVal FileName As String, ByVal document As Data.EntityClasses.DocumentEntity) As Boolean
        Try
            ' Write the document's contents to the file.
            Using fsmOutputFile As New System.IO.FileStream( _
                FileName, System.IO.FileMode.Create)

            fsmOutputFile.Write(document.File, 0, Convert.ToInt32(document.File.Length))
            fsmOutputFile.Seek(0, System.IO.SeekOrigin.Begin)
            fsmOutputFile.Close()
            End Using

            Return True
        Catch excArgument As System.Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(excArgument.ToString, "Document could not be opened.")
            Return False
        End Try
    End Function
End Class
