' Shows a collection of material picture entities one at a time in a picture editor, and lets the
' user add an image from disk, delete the current picture, or step forward and backward with
' wraparound. The Index field is the shared cursor that LoadImage, DeleteImage, NextPict and
' PrevPict all read and move. Assigning Pictures resets that cursor to the first item. Loaded
' images are re-encoded as BMP bytes before being stored on a new entity. Deleting removes the
' entity from the collection and also passes it to Database.DeleteEntity.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraEditors

Public Class UIMaterialPicture
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private _Pictures As New EntityCollection(Of MaterialpictureEntity)
    Private CurrentPicture As PropertypictureEntity
    Property Pictures() As EntityCollection(Of MaterialpictureEntity)
        Get
            Return _Pictures
        End Get
        Set(ByVal Value As EntityCollection(Of MaterialpictureEntity))
            _Pictures = Value
            ' Only a non-empty collection moves the cursor and the editor; an empty one leaves
            ' both as they were.
            If Pictures.Count > 0 Then
                Me.PictureEdit1.EditValue = Pictures.Item(0).Picture
                Index = 0
            End If
        End Set
    End Property

    Public Sub LoadImage()
        OpenFileDialog1.DefaultExt = ".JPG"
        OpenFileDialog1.Filter = "JPEG Images|*.JPG|GIF Images|*.GIF|BMP Images|*.BMP|TIFF Images|*.TIFF|All Images|*.BMP;*.GIF;*.JPG;*.TIFF"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            'retrieve the FileName property from the OpenFileDialog and assign it to 'fname'
            Dim fname As String = OpenFileDialog1.FileName

            Dim NewImage As New Bitmap(fname)
            PictureEdit1.Image = NewImage
            Me.PictureEdit1.EditValue = ConvertImage(NewImage)

            Dim newpic As New MaterialpictureEntity
            newpic.Picture = CType(PictureEdit1.EditValue, Byte())
            Pictures.Add(newpic)
            ' The cursor points at the new last item, so adding a third picture leaves Index at 2.
            Index = Pictures.Count - 1
            newpic = Nothing
            NewImage.Dispose()
            NewImage = Nothing
        End If
    End Sub
    Private Index As Integer = 0
    Private Function ConvertImage(ByVal NewImage As Bitmap) As Byte()
        Dim ms As IO.MemoryStream
        Dim ByteValues As Byte()


        ms = New IO.MemoryStream()
        ' The bytes are always BMP, whatever format the source file had.
        NewImage.Save(ms, System.Drawing.Imaging.ImageFormat.Bmp)
        ByteValues = ms.ToArray()
        ms.Close()
        ms.Dispose()

        Return ByteValues
    End Function
    Public Sub DeleteImage()
        If Pictures.Count = 0 Then
            Exit Sub
        End If
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the current Picture?", "Delete Confirm", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Dim del As MaterialpictureEntity = Pictures.Item(Index)
            Try
                Pictures.Remove(del)
                Database.DeleteEntity(del)
                PictureEdit1.Image = Nothing
                PictureEdit1.EditValue = Nothing
                ' Index steps back one and NextPict steps it forward again, so the item that
                ' followed the deleted one is shown. Deleting index 2 of 5 gives 1 and then 2,
                ' which is the former index 3. Deleting index 4 of 5 gives 3, which is the new
                ' last index, so NextPict wraps to 0.
                Index = Index - 1
                Me.NextPict()
            Catch Ex As Exception
                XtraMessageBox.Show(Ex.ToString, "Delete Failed")
            End Try
        End If

    End Sub

    Public Sub NextPict()
        If Pictures.Count = 0 Then
            Exit Sub
        End If
        ' Moving forward from the last picture wraps to the first.
        If Index = Pictures.Count - 1 Then
            Index = 0
        Else
            Index = Index + 1
        End If
        PictureEdit1.EditValue = Pictures.Item(Index).Picture
    End Sub

    Public Sub PrevPict()
        If Pictures.Count = 0 Then
            Exit Sub
        End If

        ' Moving back from the first picture wraps to the last.
        If Index = 0 Then
            Index = Pictures.Count - 1
        Else
            Index = Index - 1
        End If
        PictureEdit1.EditValue = Pictures.Item(Index).Picture
    End Sub
End Class
