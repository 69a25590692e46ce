Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  Eine stark typisierte Ressourcenklasse zum Suchen von lokalisierten Zeichenfolgen usw.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Gibt die zwischengespeicherte ResourceManager-Instanz zurück, die von dieser Klasse verwendet wird.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("pasGen.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Überschreibt die CurrentUICulture-Eigenschaft des aktuellen Threads für alle
        '''  Ressourcenzuordnungen, die diese stark typisierte Ressourcenklasse verwenden.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für btnLogin.
        '''</summary>
        Friend ReadOnly Property btnLogin() As String
            Get
                Return ResourceManager.GetString("btnLogin", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für dgvHeaderClipborad.
        '''</summary>
        Friend ReadOnly Property dgvHeaderClipborad() As String
            Get
                Return ResourceManager.GetString("dgvHeaderClipborad", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für dgvHeaderDate.
        '''</summary>
        Friend ReadOnly Property dgvHeaderDate() As String
            Get
                Return ResourceManager.GetString("dgvHeaderDate", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für dgvHeaderInfo.
        '''</summary>
        Friend ReadOnly Property dgvHeaderInfo() As String
            Get
                Return ResourceManager.GetString("dgvHeaderInfo", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für dgvHeaderShowPW.
        '''</summary>
        Friend ReadOnly Property dgvHeaderShowPW() As String
            Get
                Return ResourceManager.GetString("dgvHeaderShowPW", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property frmClose() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("frmClose", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property langEnglish() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("langEnglish", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property langGerman() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("langGerman", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die Unable to Encrypt! - wrong Password? ähnelt.
        '''</summary>
        Friend ReadOnly Property msgEncrypt() As String
            Get
                Return ResourceManager.GetString("msgEncrypt", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die Unable to load the language! ähnelt.
        '''</summary>
        Friend ReadOnly Property msgLangID() As String
            Get
                Return ResourceManager.GetString("msgLangID", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die pasGen ähnelt.
        '''</summary>
        Friend ReadOnly Property msgTitle() As String
            Get
                Return ResourceManager.GetString("msgTitle", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die Set a Password! ähnelt.
        '''</summary>
        Friend ReadOnly Property msgSetPassword() As String
            Get
                Return ResourceManager.GetString("msgSetPassword", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lowPW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lowPW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property mediumPW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mediumPW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property neutralPW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("neutralPW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für strAccPWBallonTip.
        '''</summary>
        Friend ReadOnly Property strAccPWBallonTip() As String
            Get
                Return ResourceManager.GetString("strAccPWBallonTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für strDGVBallonTip.
        '''</summary>
        Friend ReadOnly Property strDGVBallonTip() As String
            Get
                Return ResourceManager.GetString("strDGVBallonTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für strHideChronicle.
        '''</summary>
        Friend ReadOnly Property strHideChronicle() As String
            Get
                Return ResourceManager.GetString("strHideChronicle", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für strProductDescription.
        '''</summary>
        Friend ReadOnly Property strProductDescription() As String
            Get
                Return ResourceManager.GetString("strProductDescription", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für strShowChronicle.
        '''</summary>
        Friend ReadOnly Property strShowChronicle() As String
            Get
                Return ResourceManager.GetString("strShowChronicle", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property strongPW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("strongPW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für TTbtnAcceptPassword.
        '''</summary>
        Friend ReadOnly Property TTbtnAcceptPassword() As String
            Get
                Return ResourceManager.GetString("TTbtnAcceptPassword", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für TTbtnClearPW.
        '''</summary>
        Friend ReadOnly Property TTbtnClearPW() As String
            Get
                Return ResourceManager.GetString("TTbtnClearPW", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für TTbtnProposePasswords.
        '''</summary>
        Friend ReadOnly Property TTbtnProposePasswords() As String
            Get
                Return ResourceManager.GetString("TTbtnProposePasswords", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für TTbtnProposeWPA.
        '''</summary>
        Friend ReadOnly Property TTbtnProposeWPA() As String
            Get
                Return ResourceManager.GetString("TTbtnProposeWPA", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für TTchkBox.
        '''</summary>
        Friend ReadOnly Property TTchkBox() As String
            Get
                Return ResourceManager.GetString("TTchkBox", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für TTckPwChronicle.
        '''</summary>
        Friend ReadOnly Property TTckPwChronicle() As String
            Get
                Return ResourceManager.GetString("TTckPwChronicle", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für TTnudPWLength.
        '''</summary>
        Friend ReadOnly Property TTnudPWLength() As String
            Get
                Return ResourceManager.GetString("TTnudPWLength", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für TTpbPWStrength.
        '''</summary>
        Friend ReadOnly Property TTpbPWStrength() As String
            Get
                Return ResourceManager.GetString("TTpbPWStrength", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für TTstrSettings.
        '''</summary>
        Friend ReadOnly Property TTstrSettings() As String
            Get
                Return ResourceManager.GetString("TTstrSettings", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für TTtxtOwnChars.
        '''</summary>
        Friend ReadOnly Property TTtxtOwnChars() As String
            Get
                Return ResourceManager.GetString("TTtxtOwnChars", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für TTtxtPass.
        '''</summary>
        Friend ReadOnly Property TTtxtPass() As String
            Get
                Return ResourceManager.GetString("TTtxtPass", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge für txtSearch.
        '''</summary>
        Friend ReadOnly Property txtSearch() As String
            Get
                Return ResourceManager.GetString("txtSearch", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
