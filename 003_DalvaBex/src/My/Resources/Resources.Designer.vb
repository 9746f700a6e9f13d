Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up the images in Resources.resx.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("DalvaBex.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property ARight() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ARight", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Action() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Action", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Add", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CalMemo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CalMemo", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Category() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Category", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Clock() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Clock", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Contact() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Contact", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DBBackup() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DBBackup", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DBInfo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DBInfo", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DBNew() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DBNew", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DBRestore() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DBRestore", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DalvaBex() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DalvaBex", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Delete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DrawIn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DrawIn", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DrawOut() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DrawOut", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FileExport() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FileExport", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FileImport() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FileImport", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Find() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Find", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Inbox() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Inbox", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ItemAdd() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ItemAdd", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ItemDelete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ItemDelete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LockOff() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LockOff", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LockOn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LockOn", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NewItem() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NewItem", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NoImage() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NoImage", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Open() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Open", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pref() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pref", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Print() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Print", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Project() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Project", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RefNote() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RefNote", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SDay() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SDay", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SM() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SM", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Save() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Save", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Template() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Template", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btnMoveDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btnMoveDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btnMoveUp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btnMoveUp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
