' Stand-in for the shared SmartGen library's SharedFun and LanguageHelper: bit tests, the text
' pick by language, the signed view of a register, and the switch of a form's language.
Imports System.Windows.Forms

Namespace Global.SmartGen
    Public Module SharedFun
        ''' <summary>Bit n of the value, 0 the lowest.</summary>
        Public Function BitByteN(ByVal value As Integer, ByVal n As Integer) As Boolean
            Return ((value >> n) And 1) = 1
        End Function

        ''' <summary>The entry at index in the list of the current language; "" outside the list.</summary>
        Public Function GetLanString(ByVal index As Integer, ByVal C() As String, ByVal TW() As String, ByVal E() As String) As String
            Dim list() As String = E
            If Common.Language = Common._Language.SimpChinese Then list = C
            If Common.Language = Common._Language.TradChinese Then list = TW
            If index < 0 OrElse index >= list.Length Then Return ""
            Return list(index)
        End Function

        Public Function Cint16(ByVal value As UInt16) As Int16
            Return BitConverter.ToInt16(BitConverter.GetBytes(value), 0)
        End Function
    End Module

    Public Module LanguageHelper
        ''' <summary>Makes the culture of that name the UI culture and applies the form's resources, where it has them, for it.</summary>
        Public Sub SetLanguage(ByVal name As String, ByVal frm As Form)
            Dim culture As New System.Globalization.CultureInfo(name)
            System.Threading.Thread.CurrentThread.CurrentUICulture = culture
            If frm.GetType().Assembly.GetManifestResourceInfo(frm.GetType().FullName & ".resources") Is Nothing Then Return
            Dim res As New System.ComponentModel.ComponentResourceManager(frm.GetType())
            res.ApplyResources(frm, "$this", culture)
            Apply(res, frm.Controls, culture)
        End Sub

        Private Sub Apply(ByVal res As System.ComponentModel.ComponentResourceManager, ByVal controls As Control.ControlCollection, ByVal culture As System.Globalization.CultureInfo)
            For Each c As Control In controls
                res.ApplyResources(c, c.Name, culture)
                Apply(res, c.Controls, culture)
            Next
        End Sub
    End Module
End Namespace
