Option Strict On
Option Explicit On

Imports System

'''<summary>
'''  Classe di risorse fortemente tipizzata per la ricerca di stringhe localizzate e così via.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class ImageResources

    Private Shared resourceMan As Global.System.Resources.ResourceManager

    Private Shared resourceCulture As Global.System.Globalization.CultureInfo

    Friend Sub New()
    End Sub

    '''<summary>
    '''  Restituisce l'istanza di ResourceManager nella cache utilizzata da questa classe.
    '''</summary>
    Friend Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ApplicationVALTATROChampionsLeague.Resources", GetType(ImageResources).Assembly)
            resourceMan = temp
        End If
        Return resourceMan
    End Function

    '''<summary>
    '''  Esegue l'override della proprietà CurrentUICulture del thread corrente per tutte le
    '''  ricerche di risorse eseguite utilizzando questa classe di risorse fortemente tipizzata.
    '''</summary>
    Friend Shared Function GetResourceCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function

    Friend Shared Sub SetResourceCulture(ByVal value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub

    Friend Shared Function GetAddClienteImage() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("img_AddCliente", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Shared Function GetBanconotaImage() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("img_Banconota", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Shared Function GetConnessioneImage() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("img_Connessione", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Shared Function GetConnessioneNuovoImage() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("img_ConnessioneNuovo", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Shared Function GetNegLocation() As System.Drawing.Point
        Dim obj As Object = GetResourceManager().GetObject("neg_Loc", resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function GetClienteObImage() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("ClienteOb", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Shared Function GetCondominioImage() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("IMG_Condominio", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Shared Function GetExitImage() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("img_Exit", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Shared Function GetGegateLocation() As System.Drawing.Point
        Dim obj As Object = GetResourceManager().GetObject("Gegate_Loc", resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function GetFestaImage() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("img_Festa", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Shared Function GetInfoImage() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("IMAGE_Info", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Shared Function GetIvieBypassLocation() As System.Drawing.Point
        Dim obj As Object = GetResourceManager().GetObject("ivieBypass_Loc", resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function GetPlayImage() As System.Drawing.Bitmap
        Dim obj As Object = GetResourceManager().GetObject("img_Play", resourceCulture)
        Return CType(obj, System.Drawing.Bitmap)
    End Function

    Friend Shared Function GetRitardoLocation() As System.Drawing.Point
        Dim obj As Object = GetResourceManager().GetObject("Ritardo_Loc", resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function GetValidazioneLocation() As System.Drawing.Point
        Dim obj As Object = GetResourceManager().GetObject("Validazione_Loc", resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function

    Friend Shared Function GetVisitatoriLocation() As System.Drawing.Point
        Dim obj As Object = GetResourceManager().GetObject("Visitatori_Loc", resourceCulture)
        Return CType(obj, System.Drawing.Point)
    End Function
End Class
