' Keeps a collection of property picture entities and shows one at a time in a picture editor,
' with Index marking the shown entry. Setting Pictures replaces the collection and shows its first
' picture. LoadImage reads a user-chosen file, stores it as BMP bytes in a new entity, appends it
' and makes it current. NextPict and PrevPict move Index with wrap-around, and DeleteImage removes
' the entry at Index before moving on.
Imports System.Drawing.Imaging
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports DevExpress.XtraEditors

Public Class UIPropertyPicture
    Dim _Pictures As New EntityCollection(Of PropertypictureEntity)
    Dim CurrentPicture As PropertypictureEntity
    ''' <summary>
    ''' Position of the displayed picture in _Pictures, read and changed by every navigation and
    ''' delete method.
    ''' </summary>
    Dim Index As Integer = 0
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Property Pictures() As EntityCollection(Of PropertypictureEntity)
        Get
            Return _Pictures
        End Get
        Set(ByVal Value As EntityCollection(Of PropertypictureEntity))
            _Pictures = Value
            ' An empty collection leaves both the editor and Index as they were.
            If _Pictures.Count > 0 Then
                PictureEdit1.EditValue = _Pictures(0).Picture
                Index = 0
            End If
        End Set
    End Property
    Public Sub LoadImage()
        OpenFileDialog1.DefaultExt = ".JPG"
        OpenFileDialog1.Filter = "JPEG Images|*.JPG|GIF Images|*.GIF|BMP Images|*.BMP|TIFF Images|*.TIFF|All Images|*.BMP;*.GIF;*.JPG;*.TIFF"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim PictureFileName As String = OpenFileDialog1.FileName
            Dim NewPicture As PropertypictureEntity
            Dim NewImage As New Bitmap(PictureFileName)
            PictureEdit1.Image = NewImage
            ' The editor's value becomes BMP bytes, which is what the entity stores, whatever
            ' format the chosen file had.
            PictureEdit1.EditValue = ConvertImage(NewImage)

            NewPicture = New PropertypictureEntity
            NewPicture.Picture = PictureEdit1.EditValue
            _Pictures.Add(NewPicture)
            ' The new picture becomes current, so a following NextPict wraps to the first entry.
            Index = _Pictures.Count - 1
            NewPicture = Nothing
            NewImage.Dispose()
        End If
    End Sub
    Private Function ConvertImage(ByVal NewImage As Bitmap) As Byte()
        Dim buf As Byte()
        Dim stream As New IO.MemoryStream
        ' Saving as BMP gives an uncompressed byte array for any loaded format.
        NewImage.Save(stream, ImageFormat.Bmp)
        buf = stream.ToArray()
        stream.Close()
        stream.Dispose()
        Return buf
    End Function
    Public Sub DeleteImage()
        If _Pictures.Count = 0 Then Exit Sub
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the current Picture?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            ' The picture at Index is the one on screen, so that is the one deleted.
            Dim Pict As PropertypictureEntity = _Pictures(Index)
            Try
                _Pictures.Remove(Pict)
                PictureEdit1.Image = Nothing
                PictureEdit1.EditValue = Nothing
                ' Index steps back one, so NextPict shows the picture that followed the deleted one
                ' (the first after the last), or leaves the editor blank when none are left.
                Index -= 1
                NextPict()
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Delete Failed")
            End Try
        End If
    End Sub
    Public Sub NextPict()
        If _Pictures.Count = 0 Then Exit Sub
        ' With 3 pictures, Index 2 wraps to 0 here; PrevPict from 0 wraps to 2.
        If Index = _Pictures.Count - 1 Then
            Index = 0
        Else
            Index += 1
        End If
        PictureEdit1.EditValue = _Pictures(Index).Picture
    End Sub
    Public Sub PrevPict()
        If _Pictures.Count = 0 Then Exit Sub
        If Index = 0 Then
            Index = _Pictures.Count - 1
        Else
            Index -= 1
        End If
        PictureEdit1.EditValue = _Pictures(Index).Picture
    End Sub
End Class
