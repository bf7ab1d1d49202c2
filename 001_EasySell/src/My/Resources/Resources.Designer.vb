Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("EasySell.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property Contacts() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Contacts", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property Discounts() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Discounts", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property Goods() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Goods", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property GoodsSells() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("GoodsSells", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property HTMLSimpleTemplate() As String
            Get
                Return ResourceManager.GetString("HTMLSimpleTemplate", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HTMLSnippetImage() As String
            Get
                Return ResourceManager.GetString("HTMLSnippetImage", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HTMLSnippetReference() As String
            Get
                Return ResourceManager.GetString("HTMLSnippetReference", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HTMLSnippetTable() As String
            Get
                Return ResourceManager.GetString("HTMLSnippetTable", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HTMLStrictTemplate() As String
            Get
                Return ResourceManager.GetString("HTMLStrictTemplate", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Organizations() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Organizations", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property PrivatePerson() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("PrivatePerson", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property Services() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Services", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property ServicesSells() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("ServicesSells", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        Friend ReadOnly Property Staff() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Staff", resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
    End Module
End Namespace
