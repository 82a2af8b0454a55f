Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The program's strings, read from Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("QuanoNix.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property str410() As String
            Get
                Return ResourceManager.GetString("str410", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str10040() As String
            Get
                Return ResourceManager.GetString("str10040", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str10041() As String
            Get
                Return ResourceManager.GetString("str10041", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str11083() As String
            Get
                Return ResourceManager.GetString("str11083", resourceCulture)
            End Get
        End Property
    End Module

End Namespace
