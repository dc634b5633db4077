''' <summary>
''' Wraps an ImageList that is built and loaded from this class's embedded resources. Constructing
''' the component runs InitializeComponent, and the container the component owns disposes the list
''' along with it.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class ContentImages
  Inherits System.ComponentModel.Component

  <System.Diagnostics.DebuggerNonUserCode()> _
  Public Sub New(ByVal Container As System.ComponentModel.IContainer)
    MyClass.New()
    Container.Add(Me)
  End Sub

  <System.Diagnostics.DebuggerNonUserCode()> _
  Public Sub New()
    MyBase.New()
    InitializeComponent()
  End Sub

  'Component overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Component Designer
  Private components As System.ComponentModel.IContainer

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContentImages))
    Me.ILContent = New System.Windows.Forms.ImageList(Me.components)
    '
    'ILContent
    '
    Me.ILContent.ImageStream = CType(resources.GetObject("ILContent.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.ILContent.TransparentColor = System.Drawing.Color.Transparent
    Me.ILContent.Images.SetKeyName(0, "")
    Me.ILContent.Images.SetKeyName(1, "")
    Me.ILContent.Images.SetKeyName(2, "")
    Me.ILContent.Images.SetKeyName(3, "")
    Me.ILContent.Images.SetKeyName(4, "")
    Me.ILContent.Images.SetKeyName(5, "")
    Me.ILContent.Images.SetKeyName(6, "")
    Me.ILContent.Images.SetKeyName(7, "")
    Me.ILContent.Images.SetKeyName(8, "")
    Me.ILContent.Images.SetKeyName(9, "")

  End Sub
  ''' <summary>
  ''' Holds ten images, indices 0 to 9, which covers every value GetItemIcon can return.
  ''' </summary>
  Public WithEvents ILContent As System.Windows.Forms.ImageList
End Class
