Namespace App

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module AppResources

        ''' <summary>
        ''' Holds the one manager shared by every property in this module. It stays Nothing until
        ''' ResourceManager is first read and is never reset afterward, so the manager built on that
        ''' first read serves the whole process.
        ''' </summary>
        Private resourceMan As Global.System.Resources.ResourceManager

        ''' <summary>
        ''' Nothing by default. While it is Nothing, each lookup falls back to the calling thread's
        ''' CurrentUICulture, so two threads with different UI cultures can get different satellite
        ''' resources from the same property.
        ''' </summary>
        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                ' The manager is built on first use, so code that never reads a resource never
                ' opens the assembly's resource streams. The check takes no lock, so two threads
                ' reaching it together can each build a manager and either one may end up cached.
                ' Both use the same base name and assembly, so later lookups resolve the same
                ' entries.
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    ' The base name must equal the name of the embedded .resources stream in the
                    ' assembly that defines AppResources. If it does not, every getter below
                    ' throws MissingManifestResourceException on its first lookup instead of
                    ' returning Nothing. Building into a local first means the field is only ever
                    ' assigned a fully constructed manager.
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(StringResources.GetString(3185), GetType(AppResources).Assembly)
                    resourceMan = temp
                End If
                ' After the first call this returns the cached instance without reading the
                ' assembly again.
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
                ' Returns Nothing until a caller assigns a culture. Nothing here means "use the
                ' thread's CurrentUICulture", not the invariant culture.
                Return resourceCulture
            End Get
            Set
                ' Because the module is shared, this assignment changes lookups on every thread,
                ' not only the caller's. Assigning Nothing restores the per-thread
                ' CurrentUICulture behaviour. A culture with no matching satellite falls back
                ' through its parent cultures to the neutral resources in the main assembly.
                ' Bitmaps as well as strings follow this setting.
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AdmTmpl_616x16() As System.Drawing.Bitmap
            Get
                ' The key must match the entry name exactly. Lookups are case-sensitive because
                ' IgnoreCase is left at its default of False. When the resource stream is found
                ' but the key has no entry, GetObject returns Nothing rather than throwing.
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3218), resourceCulture)
                ' CType passes Nothing through unchanged, so a missing entry reaches the caller as
                ' a Nothing bitmap. An entry of another type, such as an Icon, throws
                ' InvalidCastException here instead.
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_form_add() As System.Drawing.Bitmap
            Get
                ' Each property passes its own key index. If two properties passed the same index,
                ' both would return the same entry.
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3247), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_form_delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3288), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_form_edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3335), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_form_edit1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3378), resourceCulture)
                ' This entry is looked up by its own key, apart from application_form_edit.
                ' Replacing one image leaves the other unchanged.
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_get() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3423), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_go() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3454), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_home() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3483), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_key() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3516), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_lightning() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3547), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_link() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3590), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_osx() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3623), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_osx_terminal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3654), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_put() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3703), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_side_boxes() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3734), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_side_contract() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3779), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_side_expand() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3830), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_side_list() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3877), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_side_tree() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3920), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_split() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3963), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_tile_horizontal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(3998), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_tile_vertical() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4053), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_view_columns() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4104), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_view_detail() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4153), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_view_gallery() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4200), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_view_icons() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4249), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_view_list() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4294), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_view_tile() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4337), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property application_xp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4380), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property basket_put() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4409), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property book() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4430), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property book_next() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4439), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property book_open() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4458), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property check() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4477), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cog_edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4488), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property computer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4505), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property computer_add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4522), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property computer_delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4547), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property computer_edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4578), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property computer_error() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4605), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property computer_go() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4634), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property computer_key() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4657), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property comres_285916x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4682), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property czysty() As String
            Get
                ' GetString returns the whole stored text as one String, with no splitting or
                ' trimming. It returns Nothing for a missing key. It throws
                ' InvalidOperationException when the entry exists but holds something other than a
                ' string.
                Return ResourceManager.GetString(StringResources.GetString(4715), resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property czysty_schema() As String
            Get
                ' This follows the same lookup rules as czysty but is resolved separately. If
                ' Culture changes between the two reads, the two strings can come from different
                ' cultures.
                Return ResourceManager.GetString(StringResources.GetString(4728), resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property database() As System.Drawing.Bitmap
            Get
                ' This is the first of the database images. Like every bitmap getter here, it goes
                ' through the shared manager and the module-wide culture, so an image can differ
                ' by culture when a satellite assembly supplies one.
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4755), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property database_add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4772), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property database_connect() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4797), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property database_delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4830), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property database_edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4861), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property database_error() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4888), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property database_gear() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4917), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property database_go() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4944), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property database_key() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4967), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property database_lightning() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(4992), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property database_link() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5029), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property database_refresh() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5056), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property database_save() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5089), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property database_table() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5116), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property email() As System.Drawing.Bitmap
            Get
                ' If the resource stream is missing, this throws MissingManifestResourceException
                ' rather than returning Nothing. Only a missing key inside a found stream gives
                ' Nothing.
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5145), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property email_add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5156), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property email_edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5175), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property email_go() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5196), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property email_open() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5213), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property folder_go() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5234), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property map_add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5253), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property map_delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5268), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property mmcndmgr_3058216x16() As System.Drawing.Bitmap
            Get
                ' This is looked up by its exact key like the rest. Renaming the entry in the
                ' resource file without updating the key makes this property return Nothing.
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5289), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property monitor_lightning() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5328), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property optima_matryca() As String
            Get
                ' The text is read again from the resource set on every access. Callers that need
                ' the same value across a long operation should keep the returned string rather
                ' than re-reading this property after Culture may have changed.
                Return ResourceManager.GetString(StringResources.GetString(5363), resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property overflowdots() As System.Drawing.Bitmap
            Get
                ' The returned bitmap comes from the resource set, not from a file on disk, so the
                ' image is available without any files beside the executable.
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5392), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property package_green() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5417), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property page_go() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5444), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property PcmTypDocs_txt() As String
            Get
                ' The result is a single String even if the stored text spans several lines. Any
                ' splitting into lines or fields is left to the caller. Nothing is returned when
                ' the entry is absent.
                Return ResourceManager.GetString(StringResources.GetString(5459), resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property phone() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5488), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property settings() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5499), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property shell32_1675216x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5516), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property table_multiple() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5553), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Wwanadvui_70032x32() As System.Drawing.Bitmap
            Get
                ' This is resolved through the same shared manager as the 16-pixel images. Nothing
                ' here scales the image; the caller receives the bitmap as stored.
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5582), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property wwanconn_10132x32() As System.Drawing.Bitmap
            Get
                ' This is the last entry in the module. Any getter added after it must follow the
                ' same pattern: look up by key through ResourceManager, pass resourceCulture, and
                ' cast to the expected type so that a wrong type fails at the cast.
                Dim obj As Object = ResourceManager.GetObject(StringResources.GetString(5619), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
