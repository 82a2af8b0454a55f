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

        Friend ReadOnly Property str320() As String
            Get
                Return ResourceManager.GetString("str320", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str323() As String
            Get
                Return ResourceManager.GetString("str323", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str405() As String
            Get
                Return ResourceManager.GetString("str405", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str406() As String
            Get
                Return ResourceManager.GetString("str406", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str407() As String
            Get
                Return ResourceManager.GetString("str407", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str410() As String
            Get
                Return ResourceManager.GetString("str410", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str454() As String
            Get
                Return ResourceManager.GetString("str454", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str713() As String
            Get
                Return ResourceManager.GetString("str713", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str805() As String
            Get
                Return ResourceManager.GetString("str805", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str831() As String
            Get
                Return ResourceManager.GetString("str831", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str833() As String
            Get
                Return ResourceManager.GetString("str833", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str901() As String
            Get
                Return ResourceManager.GetString("str901", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str902() As String
            Get
                Return ResourceManager.GetString("str902", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str951() As String
            Get
                Return ResourceManager.GetString("str951", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str952() As String
            Get
                Return ResourceManager.GetString("str952", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str953() As String
            Get
                Return ResourceManager.GetString("str953", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1115() As String
            Get
                Return ResourceManager.GetString("str1115", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1121() As String
            Get
                Return ResourceManager.GetString("str1121", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1124() As String
            Get
                Return ResourceManager.GetString("str1124", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1243() As String
            Get
                Return ResourceManager.GetString("str1243", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1244() As String
            Get
                Return ResourceManager.GetString("str1244", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1245() As String
            Get
                Return ResourceManager.GetString("str1245", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1252() As String
            Get
                Return ResourceManager.GetString("str1252", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1253() As String
            Get
                Return ResourceManager.GetString("str1253", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1254() As String
            Get
                Return ResourceManager.GetString("str1254", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1302() As String
            Get
                Return ResourceManager.GetString("str1302", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1420() As String
            Get
                Return ResourceManager.GetString("str1420", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1421() As String
            Get
                Return ResourceManager.GetString("str1421", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property str1700() As String
            Get
                Return ResourceManager.GetString("str1700", resourceCulture)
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
