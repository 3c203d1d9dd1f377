Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource module over WindowTitle.resx.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module WindowTitle

        ''' <summary>
        ''' Stays Nothing until the ResourceManager property is first read, and from then on holds
        ''' the one manager that every lookup in this module shares.
        ''' </summary>
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                ' The manager is only built on the first read, so later reads skip creating it
                ' again.
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    ' The base name must match the embedded resource name in this assembly, or
                    ' GetString will throw MissingManifestResourceException when it finds no
                    ' resources.
                    resourceMan = New Global.System.Resources.ResourceManager("My.Resources.WindowTitle", GetType(WindowTitle).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property WindowTitleMainXlsImport() As String
            Get
                ' GetString is called with no culture, so it uses the current UI culture and falls
                ' back to the neutral resources. A key that is missing returns Nothing.
                Return ResourceManager.GetString("WindowTitleMainXlsImport")
            End Get
        End Property
    End Module

End Namespace

Namespace My.Resources.xml

    '''<summary>
    '''  A strongly-typed resource module over xmlFileName.resx.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module xmlFileName

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    ' The base name includes the xml segment, the same way this module's namespace
                    ' does.
                    resourceMan = New Global.System.Resources.ResourceManager("My.Resources.xml.xmlFileName", GetType(xmlFileName).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property fenreNorDocumentsMapping() As String
            Get
                ' The key is looked up exactly as spelled, so renaming it in the resx means
                ' changing this string as well.
                Return ResourceManager.GetString("fenreNorDocumentsMapping")
            End Get
        End Property
    End Module

End Namespace

Namespace My.Resources.Form

    '''<summary>
    '''  A strongly-typed resource module over List.resx.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module List

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    ' GetType(List) names this module, so its assembly is the one searched for the
                    ' List resources.
                    resourceMan = New Global.System.Resources.ResourceManager("My.Resources.Form.List", GetType(List).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property ComboBoxItemDoNotImport() As String
            Get
                ' Each read calls GetString again. Only the manager is kept, not the text, so a
                ' change of UI culture shows up on the next read.
                Return ResourceManager.GetString("ComboBoxItemDoNotImport")
            End Get
        End Property

        Friend ReadOnly Property ComboBoxItemFormula() As String
            Get
                Return ResourceManager.GetString("ComboBoxItemFormula")
            End Get
        End Property
    End Module

End Namespace

Namespace My.Resources.Form

    '''<summary>
    '''  A strongly-typed resource module over Notify.resx.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Notify

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    ' This manager is separate from the List manager, even though both modules
                    ' share the Form namespace.
                    resourceMan = New Global.System.Resources.ResourceManager("My.Resources.Form.Notify", GetType(Notify).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property ExcelSheetNotFind() As String
            Get
                ' The key is used exactly as written, spelling included.
                Return ResourceManager.GetString("ExcelSheetNotFind")
            End Get
        End Property
    End Module

End Namespace
