Imports System.ComponentModel

''' <summary>
''' Boje menija jednog prozora: kad se zada OwnerForm, trake menija i kontekstni meniji tog
''' prozora crtaju se prelazima ovih boja (traka, stavka, stavka pod mišem).
''' </summary>
Public Class SpecialMenuProvider
    Inherits Component

    ''' <summary>
    ''' The colour setters only store the value, and nothing is repainted until the strips next
    ''' paint.
    ''' </summary>
    Private _bandGradientDark As Color = Color.FromArgb(158, 190, 245)
    Private _bandGradientLight As Color = Color.FromArgb(195, 218, 249)
    Private _borderColor As Color = Color.FromArgb(0, 0, 128)
    Private _hotLightGradientDark As Color = Color.FromArgb(255, 214, 154)
    Private _hotLightGradientLight As Color = Color.FromArgb(255, 244, 204)
    Private _itemGradientDark As Color = Color.FromArgb(135, 173, 228)
    Private _itemGradientLight As Color = Color.FromArgb(227, 239, 255)
    Private _ownerForm As Form

    Public Property BandGradientDark() As Color
        Get
            Return _bandGradientDark
        End Get
        Set(ByVal value As Color)
            _bandGradientDark = value
        End Set
    End Property

    Public Property BandGradientLight() As Color
        Get
            Return _bandGradientLight
        End Get
        Set(ByVal value As Color)
            _bandGradientLight = value
        End Set
    End Property

    Public Property BorderColor() As Color
        Get
            Return _borderColor
        End Get
        Set(ByVal value As Color)
            _borderColor = value
        End Set
    End Property

    Public Property HotLightGradientDark() As Color
        Get
            Return _hotLightGradientDark
        End Get
        Set(ByVal value As Color)
            _hotLightGradientDark = value
        End Set
    End Property

    Public Property HotLightGradientLight() As Color
        Get
            Return _hotLightGradientLight
        End Get
        Set(ByVal value As Color)
            _hotLightGradientLight = value
        End Set
    End Property

    Public Property ItemGradientDark() As Color
        Get
            Return _itemGradientDark
        End Get
        Set(ByVal value As Color)
            _itemGradientDark = value
        End Set
    End Property

    Public Property ItemGradientLight() As Color
        Get
            Return _itemGradientLight
        End Get
        Set(ByVal value As Color)
            _itemGradientLight = value
        End Set
    End Property

    Public Property OwnerForm() As Form
        Get
            Return _ownerForm
        End Get
        Set(ByVal value As Form)
            _ownerForm = value
            ' Setting Nothing only stores it, and renderers already assigned stay in place. Only
            ' strips that exist when a form is set receive the renderer.
            If value IsNot Nothing Then PrimeniNaFormu(value)
        End Set
    End Property

    Private Sub PrimeniNaFormu(ByVal forma As Form)
        ' One renderer is shared by every strip found on the form.
        Dim crtac As New ToolStripProfessionalRenderer(New BojeMenija(Me))
        For Each traka As ToolStrip In TrakeMenija(forma)
            traka.Renderer = crtac
        Next
    End Sub

    Private Shared Iterator Function TrakeMenija(ByVal roditelj As Control) As IEnumerable(Of ToolStrip)
        ' Yields the control's own context menu, each ToolStrip among its children, and then
        ' recurses into each child, so strips inside panels and the context menus of child
        ' controls are found too. A context menu shared by several controls is yielded once for
        ' each control and simply gets the same renderer again.
        If roditelj.ContextMenuStrip IsNot Nothing Then Yield roditelj.ContextMenuStrip
        For Each c As Control In roditelj.Controls
            If TypeOf c Is ToolStrip Then Yield CType(c, ToolStrip)
            For Each t As ToolStrip In TrakeMenija(c)
                Yield t
            Next
        Next
    End Function

    ''' <summary>
    ''' Supplies the colours the renderer reads. Members not overridden here keep
    ''' ProfessionalColorTable's defaults.
    ''' </summary>
    Private Class BojeMenija
        Inherits ProfessionalColorTable

        ''' <summary>
        ''' Holds the provider itself, not copies of its colours, so each override returns the
        ''' provider's value at the moment it is read.
        ''' </summary>
        Private ReadOnly _p As SpecialMenuProvider

        Public Sub New(ByVal p As SpecialMenuProvider)
            _p = p
        End Sub

        ''' <summary>
        ''' The menu bar band runs from BandGradientLight to BandGradientDark.
        ''' </summary>
        Public Overrides ReadOnly Property MenuStripGradientBegin() As Color
            Get
                Return _p.BandGradientLight
            End Get
        End Property

        Public Overrides ReadOnly Property MenuStripGradientEnd() As Color
            Get
                Return _p.BandGradientDark
            End Get
        End Property

        ''' <summary>
        ''' The image margin beside drop-down items uses the item colours, light to dark.
        ''' </summary>
        Public Overrides ReadOnly Property ImageMarginGradientBegin() As Color
            Get
                Return _p.ItemGradientLight
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginGradientEnd() As Color
            Get
                Return _p.ItemGradientDark
            End Get
        End Property

        ''' <summary>
        ''' A highlighted item uses the hot-light pair for its gradient and the light hot-light
        ''' colour for its solid fill.
        ''' </summary>
        Public Overrides ReadOnly Property MenuItemSelectedGradientBegin() As Color
            Get
                Return _p.HotLightGradientLight
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemSelectedGradientEnd() As Color
            Get
                Return _p.HotLightGradientDark
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemSelected() As Color
            Get
                Return _p.HotLightGradientLight
            End Get
        End Property

        ''' <summary>
        ''' BorderColor outlines both the highlighted item and the drop-down menu.
        ''' </summary>
        Public Overrides ReadOnly Property MenuItemBorder() As Color
            Get
                Return _p.BorderColor
            End Get
        End Property

        Public Overrides ReadOnly Property MenuBorder() As Color
            Get
                Return _p.BorderColor
            End Get
        End Property
    End Class

End Class
