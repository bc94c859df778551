' Stand-in for DevExpress.Utils.ImageCollection (DevExpress WinForms): a component holding the
' buttons' icons in a WinForms ImageList. An icon that is missing is a blank placeholder.
Imports System.ComponentModel

Namespace DevExpress.Utils
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Friend ReadOnly ImageList As New ImageList()
        Private mStream As ImageCollectionStreamer

        Public Sub New()
            Images = New ImageCollectionImages(ImageList)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public ReadOnly Property Images As ImageCollectionImages

        ''' <summary>The icons stored in the form's resources; Nothing when there are none.</summary>
        Public Property ImageStream As ImageCollectionStreamer
            Get
                Return mStream
            End Get
            Set(value As ImageCollectionStreamer)
                mStream = value
                If value IsNot Nothing Then ImageList.Images.AddRange(value.Images.ToArray())
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then ImageList.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>The images of an ImageCollection as the designer serialises them.</summary>
    <Serializable>
    Public Class ImageCollectionStreamer
        Public ReadOnly Property Images As New List(Of Image)
    End Class

    Public Class ImageCollectionImages
        Private ReadOnly mList As ImageList

        Friend Sub New(list As ImageList)
            mList = list
        End Sub

        ''' <summary>Names the image at index, first filling any gap with blank placeholders.</summary>
        Public Sub SetKeyName(index As Integer, name As String)
            While mList.Images.Count <= index
                mList.Images.Add(New Bitmap(mList.ImageSize.Width, mList.ImageSize.Height))
            End While
            mList.Images.SetKeyName(index, name)
        End Sub
    End Class
End Namespace
