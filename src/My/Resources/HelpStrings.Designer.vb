Option Strict On
Option Explicit On

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class HelpStrings
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("DiceMobile.HelpStrings", GetType(HelpStrings).Assembly)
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
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property Attention() As String
            Get
                Return ResourceManager.GetString("Attention", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Вероятность не может быть больше, чем 100%!.
        '''</summary>
        Friend Shared ReadOnly Property ChanceIsFull() As String
            Get
                Return ResourceManager.GetString("ChanceIsFull", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Вероятность не может быть меньше, чем 0%!.
        '''</summary>
        Friend Shared ReadOnly Property ChanceIsNone() As String
            Get
                Return ResourceManager.GetString("ChanceIsNone", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Результат может быть отрицательным только в том случае, если ...
        '''</summary>
        Friend Shared ReadOnly Property ResultCanBeNegative() As String
            Get
                Return ResourceManager.GetString("ResultCanBeNegative", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Результат отрицателен!
        '''Внимание: результат может оказаться отрицательным только в том случае, если оба множителя (или хотя бы один из них) или результат отрицательны, но не оба сразу.
        '''Совет: вы, возможно, захотели сделать так, чтобы перед &quot;x&quot; стоял отрицательный модификатор.
        '''</summary>
        Friend Shared ReadOnly Property ResultIsNegative() As String
            Get
                Return ResourceManager.GetString("ResultIsNegative", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Результат не может быть ноль!.
        '''</summary>
        Friend Shared ReadOnly Property ResultIsNotPositive() As String
            Get
                Return ResourceManager.GetString("ResultIsNotPositive", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
