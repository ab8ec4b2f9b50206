<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formFieldInfo
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents RTF As System.Windows.Forms.RichTextBox
    Friend WithEvents VisualExtender1 As PureComponents.EntrySet.Extenders.VisualExtender.VisualExtender

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten erfolgt mit dem Windows Form-Designer.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Background1 As PureComponents.EntrySet.Extenders.VisualExtender.Background = New PureComponents.EntrySet.Extenders.VisualExtender.Background
        Dim Backgrounds1 As PureComponents.EntrySet.Extenders.VisualExtender.Backgrounds = New PureComponents.EntrySet.Extenders.VisualExtender.Backgrounds
        Dim BackgroundStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.BackgroundStyle = New PureComponents.EntrySet.Extenders.VisualExtender.BackgroundStyle
        Dim Caption1 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption2 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption3 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption4 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption5 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption6 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption7 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption8 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption9 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption10 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption11 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption12 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption13 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption14 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption15 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption16 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption17 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption18 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption19 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption20 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption21 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim Caption22 As PureComponents.EntrySet.Extenders.VisualExtender.Caption = New PureComponents.EntrySet.Extenders.VisualExtender.Caption
        Dim CaptionControlStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim CaptionControlStyle2 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim CaptionControlStyle3 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim CaptionControlStyle4 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim CaptionControlStyle5 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim CaptionControlStyle6 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim CaptionControlStyle7 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim CaptionControlStyle8 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionControlStyle
        Dim Captions1 As PureComponents.EntrySet.Extenders.VisualExtender.Captions = New PureComponents.EntrySet.Extenders.VisualExtender.Captions
        Dim CaptionStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionStyle
        Dim CaptionStyle2 As PureComponents.EntrySet.Extenders.VisualExtender.CaptionStyle = New PureComponents.EntrySet.Extenders.VisualExtender.CaptionStyle
        Dim ContainerImage1 As PureComponents.NicePanel.ContainerImage = New PureComponents.NicePanel.ContainerImage
        Dim ContainerStyle1 As PureComponents.NicePanel.ContainerStyle = New PureComponents.NicePanel.ContainerStyle
        Dim Flag1 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag2 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag3 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag4 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag5 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag6 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag7 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag8 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag9 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag10 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag11 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag12 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag13 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag14 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag15 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag16 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag17 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag18 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag19 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag20 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag21 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim Flag22 As PureComponents.EntrySet.Extenders.VisualExtender.Flag = New PureComponents.EntrySet.Extenders.VisualExtender.Flag
        Dim HeaderImage1 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim HeaderImage2 As PureComponents.NicePanel.HeaderImage = New PureComponents.NicePanel.HeaderImage
        Dim Hyperlink1 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink2 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink3 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink4 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink5 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink6 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink7 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink8 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink9 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink10 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink11 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink12 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink13 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink14 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink15 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink16 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink17 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink18 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink19 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink20 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink21 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlink22 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlink
        Dim Hyperlinks1 As PureComponents.EntrySet.Extenders.VisualExtender.Hyperlinks = New PureComponents.EntrySet.Extenders.VisualExtender.Hyperlinks
        Dim HyperlinkStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.HyperlinkStyle = New PureComponents.EntrySet.Extenders.VisualExtender.HyperlinkStyle
        Dim HyperlinkStyle2 As PureComponents.EntrySet.Extenders.VisualExtender.HyperlinkStyle = New PureComponents.EntrySet.Extenders.VisualExtender.HyperlinkStyle
        Dim ImageStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.ImageStyle = New PureComponents.EntrySet.Extenders.VisualExtender.ImageStyle
        Dim PanelHeaderStyle1 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim PanelHeaderStyle2 As PureComponents.NicePanel.PanelHeaderStyle = New PureComponents.NicePanel.PanelHeaderStyle
        Dim PanelStyle1 As PureComponents.NicePanel.PanelStyle = New PureComponents.NicePanel.PanelStyle
        Dim RequiredSign1 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign2 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign3 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign4 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign5 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign6 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign7 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign8 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign9 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign10 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign11 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign12 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign13 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign14 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign15 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign16 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign17 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign18 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign19 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign20 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign21 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSign22 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSign
        Dim RequiredSigns1 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSigns = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSigns
        Dim RequiredSignStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSignStyle = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSignStyle
        Dim RequiredSignStyle2 As PureComponents.EntrySet.Extenders.VisualExtender.RequiredSignStyle = New PureComponents.EntrySet.Extenders.VisualExtender.RequiredSignStyle
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formFieldInfo))
        Dim Shadow1 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow2 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow3 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow4 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow5 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow6 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow7 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow8 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow9 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow10 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow11 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow12 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow13 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow14 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow15 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow16 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow17 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow18 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow19 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow20 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow21 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow22 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Shadow23 As PureComponents.EntrySet.Extenders.VisualExtender.Shadow = New PureComponents.EntrySet.Extenders.VisualExtender.Shadow
        Dim Theme1 As PureComponents.EntrySet.Extenders.VisualExtender.Theme = New PureComponents.EntrySet.Extenders.VisualExtender.Theme
        Dim Title1 As PureComponents.EntrySet.Extenders.VisualExtender.Title = New PureComponents.EntrySet.Extenders.VisualExtender.Title
        Dim Titles1 As PureComponents.EntrySet.Extenders.VisualExtender.Titles = New PureComponents.EntrySet.Extenders.VisualExtender.Titles
        Dim TitleStrip1 As PureComponents.EntrySet.Extenders.VisualExtender.TitleStrip = New PureComponents.EntrySet.Extenders.VisualExtender.TitleStrip
        Dim TitleStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.TitleStyle = New PureComponents.EntrySet.Extenders.VisualExtender.TitleStyle
        Dim UIComboBoxItem1 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem
        Dim WatermarkStyle1 As PureComponents.EntrySet.Extenders.VisualExtender.WatermarkStyle = New PureComponents.EntrySet.Extenders.VisualExtender.WatermarkStyle
        Me.NicePanel = New PureComponents.NicePanel.NicePanel
        Me.cpBackColor = New Janus.Windows.EditControls.UIColorButton
        Me.cmdRedo = New Janus.Windows.EditControls.UIButton
        Me.cmdPaste = New Janus.Windows.EditControls.UIButton
        Me.cmdUndo = New Janus.Windows.EditControls.UIButton
        Me.cmdSave = New Janus.Windows.EditControls.UIButton
        Me.cmdOpen = New Janus.Windows.EditControls.UIButton
        Me.cmdCut = New Janus.Windows.EditControls.UIButton
        Me.cmdCopy = New Janus.Windows.EditControls.UIButton
        Me.cmdRightAlign = New Janus.Windows.EditControls.UIButton
        Me.cmdCenter = New Janus.Windows.EditControls.UIButton
        Me.cmdLeftAlign = New Janus.Windows.EditControls.UIButton
        Me.cmdBullet = New Janus.Windows.EditControls.UIButton
        Me.cmdStrikeout = New Janus.Windows.EditControls.UIButton
        Me.cmdItalic = New Janus.Windows.EditControls.UIButton
        Me.comboSize = New Janus.Windows.EditControls.UIComboBox
        Me.cpColor = New Janus.Windows.EditControls.UIColorButton
        Me.cmdUnderline = New Janus.Windows.EditControls.UIButton
        Me.cmdBold = New Janus.Windows.EditControls.UIButton
        Me.fpFont = New Janus.Windows.EditControls.UIFontPicker
        Me.RTF = New System.Windows.Forms.RichTextBox
        Me.VisualExtender1 = New PureComponents.EntrySet.Extenders.VisualExtender.VisualExtender(Me.components)
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.NicePanel.SuspendLayout()
        CType(Me.VisualExtender1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NicePanel
        '
        Me.NicePanel.BackColor = System.Drawing.Color.Transparent
        Caption1.Description = ""
        Caption1.Text = "Caption"
        Caption1.Underline = False
        Caption1.VisibleCaption = False
        Caption1.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.NicePanel, Caption1)
        Me.NicePanel.CloseButton = True
        Me.NicePanel.CollapseButton = False
        ContainerImage1.Alignment = System.Drawing.ContentAlignment.BottomRight
        ContainerImage1.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        ContainerImage1.Image = Nothing
        ContainerImage1.Size = PureComponents.NicePanel.ContainerImageSize.Normal
        ContainerImage1.Transparency = 50
        Me.NicePanel.ContainerImage = ContainerImage1
        Me.NicePanel.ContextMenuButton = False
        Me.NicePanel.Controls.Add(Me.cpBackColor)
        Me.NicePanel.Controls.Add(Me.cmdRedo)
        Me.NicePanel.Controls.Add(Me.cmdPaste)
        Me.NicePanel.Controls.Add(Me.cmdUndo)
        Me.NicePanel.Controls.Add(Me.cmdSave)
        Me.NicePanel.Controls.Add(Me.cmdOpen)
        Me.NicePanel.Controls.Add(Me.cmdCut)
        Me.NicePanel.Controls.Add(Me.cmdCopy)
        Me.NicePanel.Controls.Add(Me.cmdRightAlign)
        Me.NicePanel.Controls.Add(Me.cmdCenter)
        Me.NicePanel.Controls.Add(Me.cmdLeftAlign)
        Me.NicePanel.Controls.Add(Me.cmdBullet)
        Me.NicePanel.Controls.Add(Me.cmdStrikeout)
        Me.NicePanel.Controls.Add(Me.cmdItalic)
        Me.NicePanel.Controls.Add(Me.comboSize)
        Me.NicePanel.Controls.Add(Me.cpColor)
        Me.NicePanel.Controls.Add(Me.cmdUnderline)
        Me.NicePanel.Controls.Add(Me.cmdBold)
        Me.NicePanel.Controls.Add(Me.fpFont)
        Me.NicePanel.Controls.Add(Me.RTF)
        Me.NicePanel.Dock = System.Windows.Forms.DockStyle.Fill
        Flag1.Visible = False
        Me.VisualExtender1.SetFlag(Me.NicePanel, Flag1)
        HeaderImage1.ClipArt = PureComponents.NicePanel.ImageClipArt.None
        HeaderImage1.Image = Nothing
        Me.NicePanel.FooterImage = HeaderImage1
        Me.NicePanel.FooterText = ""
        Me.NicePanel.ForeColor = System.Drawing.Color.Black
        HeaderImage2.ClipArt = PureComponents.NicePanel.ImageClipArt.Column31
        HeaderImage2.Image = Nothing
        Me.NicePanel.HeaderImage = HeaderImage2
        Me.NicePanel.HeaderText = "NicePanel1"
        Hyperlink1.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.NicePanel, Hyperlink1)
        Me.NicePanel.IsExpanded = True
        Me.NicePanel.Location = New System.Drawing.Point(0, 0)
        Me.NicePanel.MouseMoveTarget = PureComponents.NicePanel.MouseMoveTarget.TargetAsParent
        Me.NicePanel.Name = "NicePanel"
        Me.NicePanel.OriginalFooterVisible = True
        Me.NicePanel.OriginalHeight = 0
        RequiredSign1.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.NicePanel, RequiredSign1)
        Me.NicePanel.Resizable = True
        Shadow1.Visible = False
        Me.VisualExtender1.SetShadow(Me.NicePanel, Shadow1)
        Me.NicePanel.Size = New System.Drawing.Size(396, 486)
        ContainerStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        ContainerStyle1.BaseColor = System.Drawing.Color.Transparent
        ContainerStyle1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        ContainerStyle1.BorderStyle = PureComponents.NicePanel.BorderStyle.Solid
        ContainerStyle1.CaptionAlign = PureComponents.NicePanel.CaptionAlign.None
        ContainerStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(252, Byte), Integer))
        ContainerStyle1.FillStyle = PureComponents.NicePanel.FillStyle.Backward_Diagonal
        ContainerStyle1.FlashItemBackColor = System.Drawing.Color.Red
        ContainerStyle1.FocusItemBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        ContainerStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ContainerStyle1.ForeColor = System.Drawing.Color.Black
        ContainerStyle1.Shape = PureComponents.NicePanel.Shape.Rectangle
        PanelStyle1.ContainerStyle = ContainerStyle1
        PanelHeaderStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle1.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle1.FillStyle = PureComponents.NicePanel.FillStyle.Backward_Diagonal
        PanelHeaderStyle1.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle1.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle1.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        PanelHeaderStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        PanelHeaderStyle1.Size = PureComponents.NicePanel.PanelHeaderSize.Tiny
        PanelHeaderStyle1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        PanelStyle1.FooterStyle = PanelHeaderStyle1
        PanelHeaderStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(215, Byte), Integer))
        PanelHeaderStyle2.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        PanelHeaderStyle2.FadeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(127, Byte), Integer))
        PanelHeaderStyle2.FillStyle = PureComponents.NicePanel.FillStyle.Backward_Diagonal
        PanelHeaderStyle2.FlashBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(1, Byte), Integer))
        PanelHeaderStyle2.FlashFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(159, Byte), Integer))
        PanelHeaderStyle2.FlashForeColor = System.Drawing.Color.White
        PanelHeaderStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        PanelHeaderStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        PanelHeaderStyle2.Size = PureComponents.NicePanel.PanelHeaderSize.Small
        PanelStyle1.HeaderStyle = PanelHeaderStyle2
        Me.NicePanel.Style = PanelStyle1
        Me.VisualExtender1.SetStyleSource(Me.NicePanel, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.NicePanel.TabIndex = 2
        '
        'cpBackColor
        '
        Caption12.Description = ""
        Caption12.Text = "Caption"
        Caption12.Underline = False
        Caption12.VisibleCaption = False
        Caption12.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.cpBackColor, Caption12)
        Me.cpBackColor.ColorPicker.Location = New System.Drawing.Point(0, 0)
        Me.cpBackColor.ColorPicker.Name = ""
        Me.cpBackColor.ColorPicker.ShowAutomaticButton = False
        Me.cpBackColor.ColorPicker.Size = New System.Drawing.Size(100, 100)
        Me.cpBackColor.ColorPicker.TabIndex = 0
        Flag12.Visible = False
        Me.VisualExtender1.SetFlag(Me.cpBackColor, Flag12)
        Hyperlink12.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.cpBackColor, Hyperlink12)
        Me.cpBackColor.ImageReplaceableColor = System.Drawing.Color.Empty
        Me.cpBackColor.Location = New System.Drawing.Point(280, 442)
        Me.cpBackColor.Name = "cpBackColor"
        RequiredSign12.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.cpBackColor, RequiredSign12)
        Shadow12.Visible = False
        Me.VisualExtender1.SetShadow(Me.cpBackColor, Shadow12)
        Me.cpBackColor.Size = New System.Drawing.Size(104, 22)
        Me.VisualExtender1.SetStyleSource(Me.cpBackColor, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.cpBackColor.TabIndex = 20
        Me.cpBackColor.Text = "Hintergrund"
        Me.cpBackColor.UseColorName = False
        Me.cpBackColor.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdRedo
        '
        Caption16.Description = ""
        Caption16.Text = "Caption"
        Caption16.Underline = False
        Caption16.VisibleCaption = False
        Caption16.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.cmdRedo, Caption16)
        Flag16.Visible = False
        Me.VisualExtender1.SetFlag(Me.cmdRedo, Flag16)
        Hyperlink16.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.cmdRedo, Hyperlink16)
        Me.cmdRedo.Icon = CType(resources.GetObject("cmdRedo.Icon"), System.Drawing.Icon)
        Me.cmdRedo.Location = New System.Drawing.Point(312, 417)
        Me.cmdRedo.Name = "cmdRedo"
        RequiredSign16.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.cmdRedo, RequiredSign16)
        Shadow17.Visible = False
        Me.VisualExtender1.SetShadow(Me.cmdRedo, Shadow17)
        Me.cmdRedo.Size = New System.Drawing.Size(22, 22)
        Me.VisualExtender1.SetStyleSource(Me.cmdRedo, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.cmdRedo.TabIndex = 19
        Me.cmdRedo.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdPaste
        '
        Caption17.Description = ""
        Caption17.Text = "Caption"
        Caption17.Underline = False
        Caption17.VisibleCaption = False
        Caption17.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.cmdPaste, Caption17)
        Flag17.Visible = False
        Me.VisualExtender1.SetFlag(Me.cmdPaste, Flag17)
        Hyperlink17.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.cmdPaste, Hyperlink17)
        Me.cmdPaste.Icon = CType(resources.GetObject("cmdPaste.Icon"), System.Drawing.Icon)
        Me.cmdPaste.Location = New System.Drawing.Point(262, 417)
        Me.cmdPaste.Name = "cmdPaste"
        RequiredSign17.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.cmdPaste, RequiredSign17)
        Shadow18.Visible = False
        Me.VisualExtender1.SetShadow(Me.cmdPaste, Shadow18)
        Me.cmdPaste.Size = New System.Drawing.Size(22, 22)
        Me.VisualExtender1.SetStyleSource(Me.cmdPaste, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.cmdPaste.TabIndex = 18
        Me.cmdPaste.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdUndo
        '
        Caption18.Description = ""
        Caption18.Text = "Caption"
        Caption18.Underline = False
        Caption18.VisibleCaption = False
        Caption18.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.cmdUndo, Caption18)
        Flag18.Visible = False
        Me.VisualExtender1.SetFlag(Me.cmdUndo, Flag18)
        Hyperlink18.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.cmdUndo, Hyperlink18)
        Me.cmdUndo.Icon = CType(resources.GetObject("cmdUndo.Icon"), System.Drawing.Icon)
        Me.cmdUndo.Location = New System.Drawing.Point(287, 417)
        Me.cmdUndo.Name = "cmdUndo"
        RequiredSign18.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.cmdUndo, RequiredSign18)
        Shadow19.Visible = False
        Me.VisualExtender1.SetShadow(Me.cmdUndo, Shadow19)
        Me.cmdUndo.Size = New System.Drawing.Size(22, 22)
        Me.VisualExtender1.SetStyleSource(Me.cmdUndo, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.cmdUndo.TabIndex = 17
        Me.cmdUndo.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdSave
        '
        Caption19.Description = ""
        Caption19.Text = "Caption"
        Caption19.Underline = False
        Caption19.VisibleCaption = False
        Caption19.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.cmdSave, Caption19)
        Flag19.Visible = False
        Me.VisualExtender1.SetFlag(Me.cmdSave, Flag19)
        Hyperlink19.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.cmdSave, Hyperlink19)
        Me.cmdSave.Icon = CType(resources.GetObject("cmdSave.Icon"), System.Drawing.Icon)
        Me.cmdSave.Location = New System.Drawing.Point(362, 417)
        Me.cmdSave.Name = "cmdSave"
        RequiredSign19.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.cmdSave, RequiredSign19)
        Shadow20.Visible = False
        Me.VisualExtender1.SetShadow(Me.cmdSave, Shadow20)
        Me.cmdSave.Size = New System.Drawing.Size(22, 22)
        Me.VisualExtender1.SetStyleSource(Me.cmdSave, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.cmdSave.TabIndex = 16
        Me.cmdSave.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdOpen
        '
        Caption20.Description = ""
        Caption20.Text = "Caption"
        Caption20.Underline = False
        Caption20.VisibleCaption = False
        Caption20.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.cmdOpen, Caption20)
        Flag20.Visible = False
        Me.VisualExtender1.SetFlag(Me.cmdOpen, Flag20)
        Hyperlink20.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.cmdOpen, Hyperlink20)
        Me.cmdOpen.Icon = CType(resources.GetObject("cmdOpen.Icon"), System.Drawing.Icon)
        Me.cmdOpen.Location = New System.Drawing.Point(337, 417)
        Me.cmdOpen.Name = "cmdOpen"
        RequiredSign20.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.cmdOpen, RequiredSign20)
        Shadow21.Visible = False
        Me.VisualExtender1.SetShadow(Me.cmdOpen, Shadow21)
        Me.cmdOpen.Size = New System.Drawing.Size(22, 22)
        Me.VisualExtender1.SetStyleSource(Me.cmdOpen, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.cmdOpen.TabIndex = 15
        Me.cmdOpen.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdCut
        '
        Caption21.Description = ""
        Caption21.Text = "Caption"
        Caption21.Underline = False
        Caption21.VisibleCaption = False
        Caption21.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.cmdCut, Caption21)
        Flag21.Visible = False
        Me.VisualExtender1.SetFlag(Me.cmdCut, Flag21)
        Hyperlink21.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.cmdCut, Hyperlink21)
        Me.cmdCut.Icon = CType(resources.GetObject("cmdCut.Icon"), System.Drawing.Icon)
        Me.cmdCut.Location = New System.Drawing.Point(212, 417)
        Me.cmdCut.Name = "cmdCut"
        RequiredSign21.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.cmdCut, RequiredSign21)
        Shadow22.Visible = False
        Me.VisualExtender1.SetShadow(Me.cmdCut, Shadow22)
        Me.cmdCut.Size = New System.Drawing.Size(22, 22)
        Me.VisualExtender1.SetStyleSource(Me.cmdCut, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.cmdCut.TabIndex = 14
        Me.cmdCut.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdCopy
        '
        Caption22.Description = ""
        Caption22.Text = "Caption"
        Caption22.Underline = False
        Caption22.VisibleCaption = False
        Caption22.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.cmdCopy, Caption22)
        Flag22.Visible = False
        Me.VisualExtender1.SetFlag(Me.cmdCopy, Flag22)
        Hyperlink22.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.cmdCopy, Hyperlink22)
        Me.cmdCopy.Icon = CType(resources.GetObject("cmdCopy.Icon"), System.Drawing.Icon)
        Me.cmdCopy.Location = New System.Drawing.Point(237, 417)
        Me.cmdCopy.Name = "cmdCopy"
        RequiredSign22.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.cmdCopy, RequiredSign22)
        Shadow23.Visible = False
        Me.VisualExtender1.SetShadow(Me.cmdCopy, Shadow23)
        Me.cmdCopy.Size = New System.Drawing.Size(22, 22)
        Me.VisualExtender1.SetStyleSource(Me.cmdCopy, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.cmdCopy.TabIndex = 13
        Me.cmdCopy.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdRightAlign
        '
        Caption2.Description = ""
        Caption2.Text = "Caption"
        Caption2.Underline = False
        Caption2.VisibleCaption = False
        Caption2.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.cmdRightAlign, Caption2)
        Flag2.Visible = False
        Me.VisualExtender1.SetFlag(Me.cmdRightAlign, Flag2)
        Hyperlink2.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.cmdRightAlign, Hyperlink2)
        Me.cmdRightAlign.Icon = CType(resources.GetObject("cmdRightAlign.Icon"), System.Drawing.Icon)
        Me.cmdRightAlign.Location = New System.Drawing.Point(187, 417)
        Me.cmdRightAlign.Name = "cmdRightAlign"
        RequiredSign2.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.cmdRightAlign, RequiredSign2)
        Shadow2.Visible = False
        Me.VisualExtender1.SetShadow(Me.cmdRightAlign, Shadow2)
        Me.cmdRightAlign.Size = New System.Drawing.Size(22, 22)
        Me.VisualExtender1.SetStyleSource(Me.cmdRightAlign, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.cmdRightAlign.TabIndex = 12
        Me.cmdRightAlign.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdCenter
        '
        Caption3.Description = ""
        Caption3.Text = "Caption"
        Caption3.Underline = False
        Caption3.VisibleCaption = False
        Caption3.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.cmdCenter, Caption3)
        Flag3.Visible = False
        Me.VisualExtender1.SetFlag(Me.cmdCenter, Flag3)
        Hyperlink3.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.cmdCenter, Hyperlink3)
        Me.cmdCenter.Icon = CType(resources.GetObject("cmdCenter.Icon"), System.Drawing.Icon)
        Me.cmdCenter.Location = New System.Drawing.Point(162, 417)
        Me.cmdCenter.Name = "cmdCenter"
        RequiredSign3.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.cmdCenter, RequiredSign3)
        Shadow3.Visible = False
        Me.VisualExtender1.SetShadow(Me.cmdCenter, Shadow3)
        Me.cmdCenter.Size = New System.Drawing.Size(22, 22)
        Me.VisualExtender1.SetStyleSource(Me.cmdCenter, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.cmdCenter.TabIndex = 11
        Me.cmdCenter.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdLeftAlign
        '
        Caption4.Description = ""
        Caption4.Text = "Caption"
        Caption4.Underline = False
        Caption4.VisibleCaption = False
        Caption4.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.cmdLeftAlign, Caption4)
        Flag4.Visible = False
        Me.VisualExtender1.SetFlag(Me.cmdLeftAlign, Flag4)
        Hyperlink4.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.cmdLeftAlign, Hyperlink4)
        Me.cmdLeftAlign.Icon = CType(resources.GetObject("cmdLeftAlign.Icon"), System.Drawing.Icon)
        Me.cmdLeftAlign.Location = New System.Drawing.Point(137, 417)
        Me.cmdLeftAlign.Name = "cmdLeftAlign"
        RequiredSign4.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.cmdLeftAlign, RequiredSign4)
        Shadow4.Visible = False
        Me.VisualExtender1.SetShadow(Me.cmdLeftAlign, Shadow4)
        Me.cmdLeftAlign.Size = New System.Drawing.Size(22, 22)
        Me.VisualExtender1.SetStyleSource(Me.cmdLeftAlign, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.cmdLeftAlign.TabIndex = 10
        Me.cmdLeftAlign.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdBullet
        '
        Caption5.Description = ""
        Caption5.Text = "Caption"
        Caption5.Underline = False
        Caption5.VisibleCaption = False
        Caption5.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.cmdBullet, Caption5)
        Flag5.Visible = False
        Me.VisualExtender1.SetFlag(Me.cmdBullet, Flag5)
        Hyperlink5.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.cmdBullet, Hyperlink5)
        Me.cmdBullet.Icon = CType(resources.GetObject("cmdBullet.Icon"), System.Drawing.Icon)
        Me.cmdBullet.Location = New System.Drawing.Point(112, 417)
        Me.cmdBullet.Name = "cmdBullet"
        RequiredSign5.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.cmdBullet, RequiredSign5)
        Shadow5.Visible = False
        Me.VisualExtender1.SetShadow(Me.cmdBullet, Shadow5)
        Me.cmdBullet.Size = New System.Drawing.Size(22, 22)
        Me.VisualExtender1.SetStyleSource(Me.cmdBullet, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.cmdBullet.TabIndex = 9
        Me.cmdBullet.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdStrikeout
        '
        Caption6.Description = ""
        Caption6.Text = "Caption"
        Caption6.Underline = False
        Caption6.VisibleCaption = False
        Caption6.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.cmdStrikeout, Caption6)
        Flag6.Visible = False
        Me.VisualExtender1.SetFlag(Me.cmdStrikeout, Flag6)
        Hyperlink6.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.cmdStrikeout, Hyperlink6)
        Me.cmdStrikeout.Icon = CType(resources.GetObject("cmdStrikeout.Icon"), System.Drawing.Icon)
        Me.cmdStrikeout.Location = New System.Drawing.Point(87, 417)
        Me.cmdStrikeout.Name = "cmdStrikeout"
        RequiredSign6.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.cmdStrikeout, RequiredSign6)
        Shadow6.Visible = False
        Me.VisualExtender1.SetShadow(Me.cmdStrikeout, Shadow6)
        Me.cmdStrikeout.Size = New System.Drawing.Size(22, 22)
        Me.VisualExtender1.SetStyleSource(Me.cmdStrikeout, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.cmdStrikeout.TabIndex = 8
        Me.cmdStrikeout.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdItalic
        '
        Caption7.Description = ""
        Caption7.Text = "Caption"
        Caption7.Underline = False
        Caption7.VisibleCaption = False
        Caption7.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.cmdItalic, Caption7)
        Flag7.Visible = False
        Me.VisualExtender1.SetFlag(Me.cmdItalic, Flag7)
        Hyperlink7.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.cmdItalic, Hyperlink7)
        Me.cmdItalic.Icon = CType(resources.GetObject("cmdItalic.Icon"), System.Drawing.Icon)
        Me.cmdItalic.Location = New System.Drawing.Point(62, 417)
        Me.cmdItalic.Name = "cmdItalic"
        RequiredSign7.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.cmdItalic, RequiredSign7)
        Shadow7.Visible = False
        Me.VisualExtender1.SetShadow(Me.cmdItalic, Shadow7)
        Me.cmdItalic.Size = New System.Drawing.Size(22, 22)
        Me.VisualExtender1.SetStyleSource(Me.cmdItalic, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.cmdItalic.TabIndex = 7
        Me.cmdItalic.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'comboSize
        '
        Me.comboSize.AutoSize = False
        Caption8.Description = ""
        Caption8.Text = "Caption"
        Caption8.Underline = False
        Caption8.VisibleCaption = False
        Caption8.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.comboSize, Caption8)
        Flag8.Visible = False
        Me.VisualExtender1.SetFlag(Me.comboSize, Flag8)
        Hyperlink8.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.comboSize, Hyperlink8)
        UIComboBoxItem1.FormatStyle.Alpha = 0
        UIComboBoxItem1.Text = "5"
        UIComboBoxItem1.Value = 5
        Me.comboSize.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UIComboBoxItem1})
        Me.comboSize.Location = New System.Drawing.Point(155, 442)
        Me.comboSize.Name = "comboSize"
        RequiredSign8.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.comboSize, RequiredSign8)
        Shadow8.Visible = False
        Me.VisualExtender1.SetShadow(Me.comboSize, Shadow8)
        Me.comboSize.Size = New System.Drawing.Size(45, 22)
        Me.VisualExtender1.SetStyleSource(Me.comboSize, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.comboSize.TabIndex = 6
        Me.comboSize.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cpColor
        '
        Caption9.Description = ""
        Caption9.Text = "Caption"
        Caption9.Underline = False
        Caption9.VisibleCaption = False
        Caption9.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.cpColor, Caption9)
        Me.cpColor.ColorPicker.Location = New System.Drawing.Point(0, 0)
        Me.cpColor.ColorPicker.Name = ""
        Me.cpColor.ColorPicker.ShowAutomaticButton = False
        Me.cpColor.ColorPicker.Size = New System.Drawing.Size(100, 100)
        Me.cpColor.ColorPicker.TabIndex = 0
        Flag9.Visible = False
        Me.VisualExtender1.SetFlag(Me.cpColor, Flag9)
        Hyperlink9.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.cpColor, Hyperlink9)
        Me.cpColor.ImageReplaceableColor = System.Drawing.Color.Empty
        Me.cpColor.Location = New System.Drawing.Point(203, 442)
        Me.cpColor.Name = "cpColor"
        RequiredSign9.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.cpColor, RequiredSign9)
        Shadow9.Visible = False
        Me.VisualExtender1.SetShadow(Me.cpColor, Shadow9)
        Me.cpColor.Size = New System.Drawing.Size(74, 22)
        Me.VisualExtender1.SetStyleSource(Me.cpColor, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.cpColor.TabIndex = 5
        Me.cpColor.Text = "Text"
        Me.cpColor.UseColorName = False
        Me.cpColor.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdUnderline
        '
        Caption10.Description = ""
        Caption10.Text = "Caption"
        Caption10.Underline = False
        Caption10.VisibleCaption = False
        Caption10.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.cmdUnderline, Caption10)
        Flag10.Visible = False
        Me.VisualExtender1.SetFlag(Me.cmdUnderline, Flag10)
        Hyperlink10.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.cmdUnderline, Hyperlink10)
        Me.cmdUnderline.Icon = CType(resources.GetObject("cmdUnderline.Icon"), System.Drawing.Icon)
        Me.cmdUnderline.Location = New System.Drawing.Point(37, 417)
        Me.cmdUnderline.Name = "cmdUnderline"
        RequiredSign10.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.cmdUnderline, RequiredSign10)
        Shadow10.Visible = False
        Me.VisualExtender1.SetShadow(Me.cmdUnderline, Shadow10)
        Me.cmdUnderline.Size = New System.Drawing.Size(22, 22)
        Me.VisualExtender1.SetStyleSource(Me.cmdUnderline, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.cmdUnderline.TabIndex = 4
        Me.cmdUnderline.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdBold
        '
        Caption11.Description = ""
        Caption11.Text = "Caption"
        Caption11.Underline = False
        Caption11.VisibleCaption = False
        Caption11.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.cmdBold, Caption11)
        Flag11.Visible = False
        Me.VisualExtender1.SetFlag(Me.cmdBold, Flag11)
        Hyperlink11.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.cmdBold, Hyperlink11)
        Me.cmdBold.Icon = CType(resources.GetObject("cmdBold.Icon"), System.Drawing.Icon)
        Me.cmdBold.Location = New System.Drawing.Point(12, 417)
        Me.cmdBold.Name = "cmdBold"
        RequiredSign11.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.cmdBold, RequiredSign11)
        Shadow11.Visible = False
        Me.VisualExtender1.SetShadow(Me.cmdBold, Shadow11)
        Me.cmdBold.Size = New System.Drawing.Size(22, 22)
        Me.VisualExtender1.SetStyleSource(Me.cmdBold, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.cmdBold.TabIndex = 3
        Me.cmdBold.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'fpFont
        '
        Caption13.Description = ""
        Caption13.Text = "Caption"
        Caption13.Underline = False
        Caption13.VisibleCaption = False
        Caption13.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.fpFont, Caption13)
        Flag13.Visible = False
        Me.VisualExtender1.SetFlag(Me.fpFont, Flag13)
        Hyperlink13.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.fpFont, Hyperlink13)
        Me.fpFont.Location = New System.Drawing.Point(12, 442)
        Me.fpFont.Name = "fpFont"
        RequiredSign13.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.fpFont, RequiredSign13)
        Me.fpFont.SelectedIndex = 0
        Shadow13.Visible = False
        Me.VisualExtender1.SetShadow(Me.fpFont, Shadow13)
        Me.fpFont.Size = New System.Drawing.Size(140, 22)
        Me.VisualExtender1.SetStyleSource(Me.fpFont, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.fpFont.TabIndex = 2
        Me.fpFont.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'RTF
        '
        Me.RTF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Caption14.Alignment = System.Drawing.ContentAlignment.BottomCenter
        Caption14.AutoSize = False
        Caption14.Description = ""
        CaptionControlStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(187, Byte), Integer))
        CaptionControlStyle1.BorderStyle = PureComponents.EntrySet.Extenders.VisualExtender.BorderStyle.Solid
        CaptionControlStyle1.FillStyle = PureComponents.EntrySet.FillStyle.Solid
        CaptionControlStyle1.Shape = PureComponents.EntrySet.Shape.Rectangle
        CaptionStyle1.DefaultStyle = CaptionControlStyle1
        CaptionStyle1.DisabledStyle = CaptionControlStyle2
        CaptionStyle1.FocusStyle = CaptionControlStyle3
        CaptionStyle1.HoverStyle = CaptionControlStyle4
        Caption14.Style = CaptionStyle1
        Caption14.Text = "Caption"
        Caption14.Underline = False
        Caption14.UseStateStyles = False
        Caption14.VisibleCaption = False
        Caption14.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me.RTF, Caption14)
        Flag14.Visible = False
        Me.VisualExtender1.SetFlag(Me.RTF, Flag14)
        HyperlinkStyle1.LinkBehavior = PureComponents.EntrySet.Extenders.VisualExtender.HyperlinkBehavior.HoverUnderline
        Hyperlink14.Style = HyperlinkStyle1
        Hyperlink14.Visible = False
        Me.VisualExtender1.SetHyperlink(Me.RTF, Hyperlink14)
        Me.RTF.Location = New System.Drawing.Point(12, 36)
        Me.RTF.Name = "RTF"
        RequiredSignStyle1.Shape = PureComponents.EntrySet.Extenders.VisualExtender.RequiredSignShape.Circle
        RequiredSign14.Style = RequiredSignStyle1
        RequiredSign14.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me.RTF, RequiredSign14)
        Shadow14.Visible = True
        Me.VisualExtender1.SetShadow(Me.RTF, Shadow14)
        Me.RTF.Size = New System.Drawing.Size(372, 344)
        Me.VisualExtender1.SetStyleSource(Me.RTF, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Temporary)
        Me.RTF.TabIndex = 1
        Me.RTF.Text = ""
        '
        'VisualExtender1
        '
        BackgroundStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(251, Byte), Integer))
        BackgroundStyle1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer))
        BackgroundStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(240, Byte), Integer))
        BackgroundStyle1.ImageStyle = ImageStyle1
        WatermarkStyle1.Font = New System.Drawing.Font("Wingdings", 8.25!)
        BackgroundStyle1.WatermarkStyle = WatermarkStyle1
        Backgrounds1.Style = BackgroundStyle1
        Backgrounds1.Visible = True
        Me.VisualExtender1.Backgrounds = Backgrounds1
        CaptionStyle2.DefaultStyle = CaptionControlStyle5
        CaptionStyle2.DisabledStyle = CaptionControlStyle6
        CaptionStyle2.FocusStyle = CaptionControlStyle7
        CaptionStyle2.HoverStyle = CaptionControlStyle8
        Captions1.Style = CaptionStyle2
        Captions1.VisibleCaption = True
        Captions1.VisibleShape = True
        Me.VisualExtender1.Captions = Captions1
        Me.VisualExtender1.HostingForm = Me
        Hyperlinks1.Style = HyperlinkStyle2
        Hyperlinks1.Visible = True
        Me.VisualExtender1.Hyperlinks = Hyperlinks1
        RequiredSigns1.Style = RequiredSignStyle2
        RequiredSigns1.Visible = True
        Me.VisualExtender1.RequiredSigns = RequiredSigns1
        Shadow15.Visible = True
        Me.VisualExtender1.Shadows = Shadow15
        Theme1.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Theme1.Brightness = 0
        Theme1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Theme1.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.VisualExtender1.Theme = Theme1
        TitleStyle1.Alignment = System.Drawing.ContentAlignment.TopLeft
        TitleStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(242, Byte), Integer))
        TitleStyle1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(226, Byte), Integer))
        TitleStyle1.FillStyle = PureComponents.EntrySet.FillStyle.Backward_Diagonal
        TitleStyle1.SubtitleColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TitleStyle1.TitleColor = System.Drawing.Color.White
        TitleStrip1.Alignment = PureComponents.EntrySet.Extenders.VisualExtender.TitleStripAlignment.Maximized
        TitleStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TitleStrip1.FadeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        TitleStrip1.FillStyle = PureComponents.EntrySet.FillStyle.Backward_Diagonal
        TitleStrip1.Size = 5
        TitleStyle1.TitleStrip = TitleStrip1
        Titles1.Style = TitleStyle1
        Titles1.Visible = True
        Me.VisualExtender1.Titles = Titles1
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.DefaultExt = "rtf"
        Me.OpenFileDialog.Filter = "Richtext|*.rtf|Text|*.txt|Alle Dateien|*.*"
        '
        'formFieldInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Background1.Visible = False
        Me.VisualExtender1.SetBackground(Me, Background1)
        Caption15.Description = ""
        Caption15.Text = "Caption"
        Caption15.Underline = False
        Caption15.VisibleCaption = False
        Caption15.VisibleShape = False
        Me.VisualExtender1.SetCaption(Me, Caption15)
        Me.ClientSize = New System.Drawing.Size(396, 486)
        Me.Controls.Add(Me.NicePanel)
        Flag15.Visible = False
        Me.VisualExtender1.SetFlag(Me, Flag15)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Hyperlink15.Visible = False
        Me.VisualExtender1.SetHyperlink(Me, Hyperlink15)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formFieldInfo"
        RequiredSign15.Visible = False
        Me.VisualExtender1.SetRequiredSign(Me, RequiredSign15)
        Shadow16.Visible = False
        Me.VisualExtender1.SetShadow(Me, Shadow16)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.VisualExtender1.SetStyleSource(Me, PureComponents.EntrySet.Extenders.VisualExtender.StyleSource.Permanent)
        Me.Text = "Form1"
        Title1.SubtitleText = "Subtitle text / description"
        Title1.TitleText = "Title"
        Title1.VisibleTitleStrip = False
        Me.VisualExtender1.SetTitle(Me, Title1)
        Me.NicePanel.ResumeLayout(False)
        CType(Me.VisualExtender1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NicePanel As PureComponents.NicePanel.NicePanel
    Friend WithEvents cmdBold As Janus.Windows.EditControls.UIButton
    Friend WithEvents fpFont As Janus.Windows.EditControls.UIFontPicker
    Friend WithEvents cmdUnderline As Janus.Windows.EditControls.UIButton
    Friend WithEvents cpColor As Janus.Windows.EditControls.UIColorButton
    Friend WithEvents comboSize As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents cmdStrikeout As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdItalic As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdRightAlign As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdCenter As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdLeftAlign As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdBullet As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdOpen As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdSave As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdCut As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdCopy As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdUndo As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdPaste As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdRedo As Janus.Windows.EditControls.UIButton
    Friend WithEvents cpBackColor As Janus.Windows.EditControls.UIColorButton
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
End Class
