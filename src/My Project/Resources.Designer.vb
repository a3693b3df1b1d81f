Namespace My.Resources

  'ツールバーの画像を読み込むリソース クラスです。
  <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
  Friend Module Resources

    Private resourceMan As Global.System.Resources.ResourceManager

    Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
      Get
        If Object.ReferenceEquals(resourceMan, Nothing) Then
          resourceMan = New Global.System.Resources.ResourceManager("UnityScriptEditor.Resources", GetType(Resources).Assembly)
        End If
        Return resourceMan
      End Get
    End Property

    Friend ReadOnly Property Document() As System.Drawing.Bitmap
      Get
        Return CType(ResourceManager.GetObject("Document"), System.Drawing.Bitmap)
      End Get
    End Property

    Friend ReadOnly Property Load() As System.Drawing.Bitmap
      Get
        Return CType(ResourceManager.GetObject("Load"), System.Drawing.Bitmap)
      End Get
    End Property

    Friend ReadOnly Property Save() As System.Drawing.Bitmap
      Get
        Return CType(ResourceManager.GetObject("Save"), System.Drawing.Bitmap)
      End Get
    End Property

    Friend ReadOnly Property Copy() As System.Drawing.Bitmap
      Get
        Return CType(ResourceManager.GetObject("Copy"), System.Drawing.Bitmap)
      End Get
    End Property

    Friend ReadOnly Property Cut() As System.Drawing.Bitmap
      Get
        Return CType(ResourceManager.GetObject("Cut"), System.Drawing.Bitmap)
      End Get
    End Property

    Friend ReadOnly Property Paste() As System.Drawing.Bitmap
      Get
        Return CType(ResourceManager.GetObject("Paste"), System.Drawing.Bitmap)
      End Get
    End Property

    Friend ReadOnly Property Undo() As System.Drawing.Bitmap
      Get
        Return CType(ResourceManager.GetObject("Undo"), System.Drawing.Bitmap)
      End Get
    End Property

    Friend ReadOnly Property Redo() As System.Drawing.Bitmap
      Get
        Return CType(ResourceManager.GetObject("Redo"), System.Drawing.Bitmap)
      End Get
    End Property

    Friend ReadOnly Property Search() As System.Drawing.Bitmap
      Get
        Return CType(ResourceManager.GetObject("Search"), System.Drawing.Bitmap)
      End Get
    End Property

    Friend ReadOnly Property SearchGo() As System.Drawing.Bitmap
      Get
        Return CType(ResourceManager.GetObject("SearchGo"), System.Drawing.Bitmap)
      End Get
    End Property

    Friend ReadOnly Property PenThree() As System.Drawing.Bitmap
      Get
        Return CType(ResourceManager.GetObject("PenThree"), System.Drawing.Bitmap)
      End Get
    End Property
  End Module
End Namespace
