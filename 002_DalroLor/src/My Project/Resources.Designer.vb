Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("DalroLor.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property acoff() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("acoff", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property acon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("acon", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property billback2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("billback2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bills() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bills", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property calendar1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("calendar1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property calendarlid() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("calendarlid", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chart1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chart1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("edit1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property expense() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("expense", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property expenses1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("expenses1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property file() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("file", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property filteroff1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("filteroff1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property header() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("header", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icoexpense() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("icoexpense", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icoincome() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("icoincome", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icoshop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("icoshop", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imggraph() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imggraph", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgincime() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgincime", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgoverview() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgoverview", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgsetts() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgsetts", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imgshop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imgshop", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property incback3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("incback3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Income() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Income", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property income11() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("income11", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property installapp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("installapp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property newitm1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("newitm1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Overview() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Overview", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ov_Background() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ov_Background", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Reports1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Reports1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property registeer() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("registeer", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property screenshot() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("screenshot", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sep() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sep", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Settings1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Settings1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property shop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("shop", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Shopping() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Shopping", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sync() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sync", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sync3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sync3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property synclid() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("synclid", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
