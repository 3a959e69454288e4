Namespace My.Resources

    ' Every image is one plain placeholder square (Resources\blank.png): the program's own art is not in this tree.
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("mitaro.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property A() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("A"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ActualSizeHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ActualSizeHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Add16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Add16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BINOCULR() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BINOCULR"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BINOCULR16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BINOCULR16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Copy32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Copy32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DataContainer_MoveNextHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DataContainer_MoveNextHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property E() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("E"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property G() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("G"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Help() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Help"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Help16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Help16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Help32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Help32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property K() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("K"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property O() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("O"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Open16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Open16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Open32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Open32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property S() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("S"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property W() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("W"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _001() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("001"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _002() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("002"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _003() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("003"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _004() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("004"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _005() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("005"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _006() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("006"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _007() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("007"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _008() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("008"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _009() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("009"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _010() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("010"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property crystal() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("crystal"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property excel16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("excel16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property excel32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("excel32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property filter() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("filter"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property grondslag16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("grondslag16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property grondslag32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("grondslag32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property herstel16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("herstel16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property herstel32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("herstel32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property info16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("info16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property info32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("info32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property jaar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("jaar"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property journal() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("journal"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property leeslicentie16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("leeslicentie16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property leeslicentie32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("leeslicentie32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nieuw16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("nieuw16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nieuw32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("nieuw32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ok"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property opslag16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("opslag16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property opslag32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("opslag32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pen() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pen"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property recent16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("recent16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property recent32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("recent32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property save() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("save"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sjabloon16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sjabloon16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sjabloon32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sjabloon32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property verwijder16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("verwijder16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property verwijder32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("verwijder32"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
