Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("TypeMate.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property about_Load_Text() As String
            Get
                Return ResourceManager.GetString("about_Load_Text", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property about_Load_Version() As String
            Get
                Return ResourceManager.GetString("about_Load_Version", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property about_Load_Database() As String
            Get
                Return ResourceManager.GetString("about_Load_Database", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property about_Load_SqliteInstalled() As String
            Get
                Return ResourceManager.GetString("about_Load_SqliteInstalled", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property about_TableLayoutPanel() As String
            Get
                Return ResourceManager.GetString("about_TableLayoutPanel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property about_LogoPictureBox() As String
            Get
                Return ResourceManager.GetString("about_LogoPictureBox", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property about_LabelProductName() As String
            Get
                Return ResourceManager.GetString("about_LabelProductName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property about_LabelProductName_Text() As String
            Get
                Return ResourceManager.GetString("about_LabelProductName_Text", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property about_LabelVersion() As String
            Get
                Return ResourceManager.GetString("about_LabelVersion", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property about_LabelVersion_Text() As String
            Get
                Return ResourceManager.GetString("about_LabelVersion_Text", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property about_LabelCopyright() As String
            Get
                Return ResourceManager.GetString("about_LabelCopyright", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property about_LabelCopyright_Text() As String
            Get
                Return ResourceManager.GetString("about_LabelCopyright_Text", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property about_TextBoxDescription() As String
            Get
                Return ResourceManager.GetString("about_TextBoxDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property about_OKButton() As String
            Get
                Return ResourceManager.GetString("about_OKButton", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property about_OKButton_Text() As String
            Get
                Return ResourceManager.GetString("about_OKButton_Text", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property about_Name() As String
            Get
                Return ResourceManager.GetString("about_Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property about_Text() As String
            Get
                Return ResourceManager.GetString("about_Text", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TypeMateleft() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TypeMateleft", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TypeLogo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TypeLogo", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _28() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_28", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _49() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_49", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _75() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_75", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _9() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_9", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property picture() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("picture", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property acadd() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("acadd", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property acremove() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("acremove", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TypeMateIcon() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("TypeMateIcon", resourceCulture), Global.System.Drawing.Icon)
            End Get
        End Property

    End Module
End Namespace
