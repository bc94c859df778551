' Stand-in for DevExpress.XtraEditors.SimpleButton (DevExpress WinForms), built on a WinForms
' Button with only the members that the screens use.
Imports System.ComponentModel

Namespace DevExpress.XtraEditors
    Public Class SimpleButton
        Inherits Button

        Public Sub New()
            Appearance = New AppearanceObject(Me)
            ImageOptions = New SimpleButtonImageOptions(Me)
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As AppearanceObject

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ImageOptions As SimpleButtonImageOptions

        Private mImages As Utils.ImageCollection

        ''' <summary>The button's icons come from an ImageCollection, picked by ImageIndex.</summary>
        Public Shadows Property ImageList As Utils.ImageCollection
            Get
                Return mImages
            End Get
            Set(value As Utils.ImageCollection)
                mImages = value
                MyBase.ImageList = If(value Is Nothing, Nothing, value.ImageList)
            End Set
        End Property
    End Class

    ''' <summary>Font of a button, applied only while Options.UseFont is set.</summary>
    Public Class AppearanceObject
        Private ReadOnly mOwner As Control
        Private mFont As Font

        Friend Sub New(owner As Control)
            mOwner = owner
            Options = New AppearanceOptions(Me)
        End Sub

        Public Property Font As Font
            Get
                Return mFont
            End Get
            Set(value As Font)
                ' Setting Font here does not turn on Options.UseFont, so the font shows only once
                ' UseFont is set. DevExpress turns UseFont on when Font is set.
                mFont = value
                Apply()
            End Set
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Options As AppearanceOptions

        Friend Sub Apply()
            If Options.UseFont AndAlso mFont IsNot Nothing Then mOwner.Font = mFont
        End Sub
    End Class

    Public Class AppearanceOptions
        Private ReadOnly mAppearance As AppearanceObject
        Private mUseFont As Boolean

        Friend Sub New(appearance As AppearanceObject)
            mAppearance = appearance
        End Sub

        Public Property UseFont As Boolean
            Get
                Return mUseFont
            End Get
            Set(value As Boolean)
                mUseFont = value
                mAppearance.Apply()
            End Set
        End Property
    End Class

    Public Class SimpleButtonImageOptions
        Private ReadOnly mOwner As ButtonBase

        Friend Sub New(owner As ButtonBase)
            mOwner = owner
        End Sub

        Public Property Image As Image
            Get
                Return mOwner.Image
            End Get
            Set(value As Image)
                mOwner.Image = value
            End Set
        End Property
    End Class
End Namespace
