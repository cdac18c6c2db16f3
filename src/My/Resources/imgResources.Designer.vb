Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class imgResources
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        Friend Sub New()
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("_callevo.imgResources", GetType(imgResources).Assembly)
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
        
        Friend Shared ReadOnly Property bobsled_waitcursor_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bobsled_waitcursor_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property bobsled_waitcursor_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bobsled_waitcursor_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property bobsled_waitcursor_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bobsled_waitcursor_3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property bobsled_waitcursor_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bobsled_waitcursor_4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_background() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_background", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_button_disabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_button_disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_button_disabled_enforced() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_button_disabled_enforced", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_button_dormant() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_button_dormant", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_button_dormant_enforced() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_button_dormant_enforced", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_button_focus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_button_focus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_button_focus_enforced() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_button_focus_enforced", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_button_nofocus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_button_nofocus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_button_nofocus_enforced() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_button_nofocus_enforced", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_button_pressed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_button_pressed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_button_pressed_enforced() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_button_pressed_enforced", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_listbutton_disabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_listbutton_disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_listbutton_dormant() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_listbutton_dormant", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_listbutton_focus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_listbutton_focus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_listbutton_nofocus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_listbutton_nofocus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_listbutton_pressed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_listbutton_pressed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_scroll_down_disabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_scroll_down_disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_scroll_down_focus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_scroll_down_focus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_scroll_down_nofocus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_scroll_down_nofocus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_scroll_down_pressed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_scroll_down_pressed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_scroll_left_disabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_scroll_left_disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_scroll_left_focus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_scroll_left_focus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_scroll_left_nofocus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_scroll_left_nofocus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_scroll_left_pressed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_scroll_left_pressed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_scroll_right_disabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_scroll_right_disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_scroll_right_focus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_scroll_right_focus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_scroll_right_nofocus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_scroll_right_nofocus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_scroll_right_pressed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_scroll_right_pressed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_scroll_up_disabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_scroll_up_disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_scroll_up_focus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_scroll_up_focus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_scroll_up_nofocus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_scroll_up_nofocus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property common_scroll_up_pressed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("common_scroll_up_pressed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property firstrun_checkbox_checked_disabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("firstrun_checkbox_checked_disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property firstrun_checkbox_checked_focus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("firstrun_checkbox_checked_focus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property firstrun_checkbox_checked_nofocus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("firstrun_checkbox_checked_nofocus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property firstrun_checkbox_checked_pressed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("firstrun_checkbox_checked_pressed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property firstrun_checkbox_unchecked_disabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("firstrun_checkbox_unchecked_disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property firstrun_checkbox_unchecked_focus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("firstrun_checkbox_unchecked_focus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property firstrun_checkbox_unchecked_nofocus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("firstrun_checkbox_unchecked_nofocus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property firstrun_checkbox_unchecked_pressed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("firstrun_checkbox_unchecked_pressed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property firstrun_smallradiobutton_disabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("firstrun_smallradiobutton_disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property firstrun_smallradiobutton_focus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("firstrun_smallradiobutton_focus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property firstrun_smallradiobutton_nofocus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("firstrun_smallradiobutton_nofocus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property firstrun_smallradiobutton_pressed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("firstrun_smallradiobutton_pressed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property firstrun_smallradiobutton_selected_disabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("firstrun_smallradiobutton_selected_disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property firstrun_smallradiobutton_selected_focus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("firstrun_smallradiobutton_selected_focus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property firstrun_smallradiobutton_selected_nofocus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("firstrun_smallradiobutton_selected_nofocus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property firstrun_smallradiobutton_selected_pressed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("firstrun_smallradiobutton_selected_pressed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property home() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("home", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Logo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Logo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property NumPad() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NumPad", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property spinner_arrow_back_disabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("spinner_arrow_back_disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property spinner_arrow_back_dormant() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("spinner_arrow_back_dormant", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property spinner_arrow_back_focus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("spinner_arrow_back_focus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property spinner_arrow_back_nofocus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("spinner_arrow_back_nofocus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property spinner_arrow_back_pressed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("spinner_arrow_back_pressed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property spinner_arrow_forward_disabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("spinner_arrow_forward_disabled", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property spinner_arrow_forward_dormant() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("spinner_arrow_forward_dormant", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property spinner_arrow_forward_focus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("spinner_arrow_forward_focus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property spinner_arrow_forward_nofocus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("spinner_arrow_forward_nofocus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property spinner_arrow_forward_pressed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("spinner_arrow_forward_pressed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property starold() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("starold", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property starold1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("starold1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property startpage_exit_dormant() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startpage_exit_dormant", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property startpage_exit_focus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startpage_exit_focus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property startpage_exit_nofocus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startpage_exit_nofocus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property startpage_exit_pressed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startpage_exit_pressed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property startpage_hide_dormant() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startpage_hide_dormant", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property startpage_hide_focus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startpage_hide_focus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property startpage_hide_nofocus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startpage_hide_nofocus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property startpage_hide_pressed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startpage_hide_pressed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property startpage_key_dormant() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startpage_key_dormant", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property startpage_key_focus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startpage_key_focus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property startpage_key_nofocus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startpage_key_nofocus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property startpage_key_pressed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startpage_key_pressed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property startpage_maximize_dormant() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startpage_maximize_dormant", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property startpage_maximize_focus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startpage_maximize_focus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property startpage_maximize_nofocus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startpage_maximize_nofocus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property startpage_maximize_pressed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startpage_maximize_pressed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property startpage_minimize_dormant() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startpage_minimize_dormant", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property startpage_minimize_focus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startpage_minimize_focus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property startpage_minimize_nofocus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startpage_minimize_nofocus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property startpage_minimize_pressed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("startpage_minimize_pressed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Class
End Namespace
