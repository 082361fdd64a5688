Option Strict On
Option Explicit On


Namespace My.Resources.Lang
    
    '''<summary>
    '''  Une classe de ressource fortement typée destinée, entre autres, à la consultation des chaînes localisées.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class lng_load
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        Friend Sub New()
            MyBase.New()
        End Sub
        
        '''<summary>
        '''  Retourne l'instance ResourceManager mise en cache utilisée par cette classe.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("BrilaZo.lng_load", GetType(lng_load).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Remplace la propriété CurrentUICulture du thread actuel pour toutes
        '''  les recherches de ressources à l'aide de cette classe de ressource fortement typée.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property loading() As String
            Get
                Return ResourceManager.GetString("loading", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hdw_component() As String
            Get
                Return ResourceManager.GetString("hdw_component", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property allowsend() As String
            Get
                Return ResourceManager.GetString("allowsend", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property dualcore() As String
            Get
                Return ResourceManager.GetString("dualcore", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property gpuram() As String
            Get
                Return ResourceManager.GetString("gpuram", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property load_network() As String
            Get
                Return ResourceManager.GetString("load_network", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property gpu_component() As String
            Get
                Return ResourceManager.GetString("gpu_component", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ram() As String
            Get
                Return ResourceManager.GetString("ram", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property read_gpu() As String
            Get
                Return ResourceManager.GetString("read_gpu", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property read_hdw() As String
            Get
                Return ResourceManager.GetString("read_hdw", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property send_information() As String
            Get
                Return ResourceManager.GetString("send_information", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
