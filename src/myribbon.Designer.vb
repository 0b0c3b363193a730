<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class myribbon
    Inherits Microsoft.Office.Tools.Ribbon.RibbonBase

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New(Globals.Factory.GetRibbonFactory())

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(myribbon))
        Dim RibbonDropDownItemImpl1 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl2 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl3 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl4 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl5 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl6 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl7 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl8 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl9 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl10 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl11 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl12 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl13 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl14 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl15 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl16 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl17 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl18 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl19 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl20 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl21 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl22 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl23 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl24 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl25 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl26 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl27 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl28 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl29 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl30 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl31 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl32 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl33 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl34 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl35 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl36 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl37 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl38 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl39 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl40 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl41 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl42 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl43 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl44 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl45 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl46 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl47 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl48 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl49 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl50 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl51 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl52 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl53 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl54 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl55 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl56 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl57 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl58 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl59 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl60 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl61 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl62 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl63 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl64 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Dim RibbonDropDownItemImpl65 As Microsoft.Office.Tools.Ribbon.RibbonDropDownItem = Me.Factory.CreateRibbonDropDownItem()
        Me.Tab1 = Me.Factory.CreateRibbonTab()
        Me.Group1 = Me.Factory.CreateRibbonGroup()
        Me.Box1 = Me.Factory.CreateRibbonBox()
        Me.Label1 = Me.Factory.CreateRibbonLabel()
        Me.roundcheck = Me.Factory.CreateRibbonCheckBox()
        Me.Box2 = Me.Factory.CreateRibbonBox()
        Me.Templates = Me.Factory.CreateRibbonGallery()
        Me.Box5 = Me.Factory.CreateRibbonBox()
        Me.frames = Me.Factory.CreateRibbonGallery()
        Me.Group3 = Me.Factory.CreateRibbonGroup()
        Me.Box3 = Me.Factory.CreateRibbonBox()
        Me.txtsearch = Me.Factory.CreateRibbonEditBox()
        Me.externalbox = Me.Factory.CreateRibbonCheckBox()
        Me.btnsearch = Me.Factory.CreateRibbonButton()
        Me.Group4 = Me.Factory.CreateRibbonGroup()
        Me.Box4 = Me.Factory.CreateRibbonBox()
        Me.traducTo = Me.Factory.CreateRibbonComboBox()
        Me.traducTxt = Me.Factory.CreateRibbonEditBox()
        Me.traduc = Me.Factory.CreateRibbonButton()
        Me.seltraduc = Me.Factory.CreateRibbonButton()
        Me.Group2 = Me.Factory.CreateRibbonGroup()
        Me.Box6 = Me.Factory.CreateRibbonBox()
        Me.readbtn = Me.Factory.CreateRibbonButton()
        Me.readselbtn = Me.Factory.CreateRibbonButton()
        Me.Group5 = Me.Factory.CreateRibbonGroup()
        Me.Box7 = Me.Factory.CreateRibbonBox()
        Me.Button2 = Me.Factory.CreateRibbonButton()
        Me.Tab1.SuspendLayout()
        Me.Group1.SuspendLayout()
        Me.Box1.SuspendLayout()
        Me.Box2.SuspendLayout()
        Me.Box5.SuspendLayout()
        Me.Group3.SuspendLayout()
        Me.Box3.SuspendLayout()
        Me.Group4.SuspendLayout()
        Me.Box4.SuspendLayout()
        Me.Group2.SuspendLayout()
        Me.Box6.SuspendLayout()
        Me.Group5.SuspendLayout()
        Me.Box7.SuspendLayout()
        '
        'Tab1
        '
        Me.Tab1.ControlId.ControlIdType = Microsoft.Office.Tools.Ribbon.RibbonControlIdType.Office
        Me.Tab1.Groups.Add(Me.Group1)
        Me.Tab1.Groups.Add(Me.Group3)
        Me.Tab1.Groups.Add(Me.Group4)
        Me.Tab1.Groups.Add(Me.Group2)
        Me.Tab1.Groups.Add(Me.Group5)
        Me.Tab1.Label = "Mirezo"
        Me.Tab1.Name = "Tab1"
        '
        'Group1
        '
        Me.Group1.Items.Add(Me.Box1)
        Me.Group1.Items.Add(Me.Box2)
        Me.Group1.Items.Add(Me.Box5)
        Me.Group1.Label = "Image Collage"
        Me.Group1.Name = "Group1"
        '
        'Box1
        '
        Me.Box1.BoxStyle = Microsoft.Office.Tools.Ribbon.RibbonBoxStyle.Vertical
        Me.Box1.Items.Add(Me.Label1)
        Me.Box1.Items.Add(Me.roundcheck)
        Me.Box1.Name = "Box1"
        '
        'Label1
        '
        Me.Label1.Label = "Label1"
        Me.Label1.Name = "Label1"
        Me.Label1.ShowLabel = False
        '
        'roundcheck
        '
        Me.roundcheck.Label = "Round Corners Images"
        Me.roundcheck.Name = "roundcheck"
        '
        'Box2
        '
        Me.Box2.Items.Add(Me.Templates)
        Me.Box2.Name = "Box2"
        '
        'Templates
        '
        Me.Templates.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.Templates.Image = CType(resources.GetObject("Templates.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl1.Image = CType(resources.GetObject("RibbonDropDownItemImpl1.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl1.Label = "Template 01"
        RibbonDropDownItemImpl1.Tag = "T1"
        RibbonDropDownItemImpl2.Image = CType(resources.GetObject("RibbonDropDownItemImpl2.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl2.Label = "Template 02"
        RibbonDropDownItemImpl2.Tag = "T2"
        RibbonDropDownItemImpl3.Image = CType(resources.GetObject("RibbonDropDownItemImpl3.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl3.Label = "Template 03"
        RibbonDropDownItemImpl3.Tag = "T3"
        RibbonDropDownItemImpl4.Image = CType(resources.GetObject("RibbonDropDownItemImpl4.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl4.Label = "Template 04"
        RibbonDropDownItemImpl4.Tag = "T4"
        RibbonDropDownItemImpl5.Image = CType(resources.GetObject("RibbonDropDownItemImpl5.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl5.Label = "Template 05"
        RibbonDropDownItemImpl5.Tag = "T5"
        RibbonDropDownItemImpl6.Image = CType(resources.GetObject("RibbonDropDownItemImpl6.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl6.Label = "Template 06"
        RibbonDropDownItemImpl6.Tag = "T6"
        RibbonDropDownItemImpl7.Image = CType(resources.GetObject("RibbonDropDownItemImpl7.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl7.Label = "Template 07"
        RibbonDropDownItemImpl7.Tag = "T7"
        RibbonDropDownItemImpl8.Image = CType(resources.GetObject("RibbonDropDownItemImpl8.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl8.Label = "Template 08"
        RibbonDropDownItemImpl8.Tag = "T8"
        RibbonDropDownItemImpl9.Image = CType(resources.GetObject("RibbonDropDownItemImpl9.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl9.Label = "Template 09"
        RibbonDropDownItemImpl9.Tag = "T9"
        RibbonDropDownItemImpl10.Image = CType(resources.GetObject("RibbonDropDownItemImpl10.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl10.Label = "Template 10"
        RibbonDropDownItemImpl10.Tag = "T10"
        RibbonDropDownItemImpl11.Image = CType(resources.GetObject("RibbonDropDownItemImpl11.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl11.Label = "Template 11"
        RibbonDropDownItemImpl11.Tag = "T15"
        RibbonDropDownItemImpl12.Image = CType(resources.GetObject("RibbonDropDownItemImpl12.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl12.Label = "Template 12"
        RibbonDropDownItemImpl12.Tag = "T11"
        RibbonDropDownItemImpl13.Image = CType(resources.GetObject("RibbonDropDownItemImpl13.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl13.Label = "Template 13"
        RibbonDropDownItemImpl13.Tag = "T12"
        RibbonDropDownItemImpl14.Image = CType(resources.GetObject("RibbonDropDownItemImpl14.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl14.Label = "Template 14"
        RibbonDropDownItemImpl14.Tag = "T13"
        RibbonDropDownItemImpl15.Image = CType(resources.GetObject("RibbonDropDownItemImpl15.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl15.Label = "Template 15"
        RibbonDropDownItemImpl15.Tag = "T14"
        RibbonDropDownItemImpl16.Image = CType(resources.GetObject("RibbonDropDownItemImpl16.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl16.Label = "Template 16"
        RibbonDropDownItemImpl16.Tag = "T16"
        RibbonDropDownItemImpl17.Image = CType(resources.GetObject("RibbonDropDownItemImpl17.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl17.Label = "Template 17"
        RibbonDropDownItemImpl17.Tag = "T17"
        RibbonDropDownItemImpl18.Image = CType(resources.GetObject("RibbonDropDownItemImpl18.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl18.Label = "Template 18"
        RibbonDropDownItemImpl18.Tag = "T18"
        RibbonDropDownItemImpl19.Image = CType(resources.GetObject("RibbonDropDownItemImpl19.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl19.Label = "Template 19"
        RibbonDropDownItemImpl19.Tag = "T19"
        RibbonDropDownItemImpl20.Image = CType(resources.GetObject("RibbonDropDownItemImpl20.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl20.Label = "Template 20"
        RibbonDropDownItemImpl20.Tag = "T20"
        RibbonDropDownItemImpl21.Image = CType(resources.GetObject("RibbonDropDownItemImpl21.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl21.Label = "Template 21"
        RibbonDropDownItemImpl21.Tag = "T21"
        Me.Templates.Items.Add(RibbonDropDownItemImpl1)
        Me.Templates.Items.Add(RibbonDropDownItemImpl2)
        Me.Templates.Items.Add(RibbonDropDownItemImpl3)
        Me.Templates.Items.Add(RibbonDropDownItemImpl4)
        Me.Templates.Items.Add(RibbonDropDownItemImpl5)
        Me.Templates.Items.Add(RibbonDropDownItemImpl6)
        Me.Templates.Items.Add(RibbonDropDownItemImpl7)
        Me.Templates.Items.Add(RibbonDropDownItemImpl8)
        Me.Templates.Items.Add(RibbonDropDownItemImpl9)
        Me.Templates.Items.Add(RibbonDropDownItemImpl10)
        Me.Templates.Items.Add(RibbonDropDownItemImpl11)
        Me.Templates.Items.Add(RibbonDropDownItemImpl12)
        Me.Templates.Items.Add(RibbonDropDownItemImpl13)
        Me.Templates.Items.Add(RibbonDropDownItemImpl14)
        Me.Templates.Items.Add(RibbonDropDownItemImpl15)
        Me.Templates.Items.Add(RibbonDropDownItemImpl16)
        Me.Templates.Items.Add(RibbonDropDownItemImpl17)
        Me.Templates.Items.Add(RibbonDropDownItemImpl18)
        Me.Templates.Items.Add(RibbonDropDownItemImpl19)
        Me.Templates.Items.Add(RibbonDropDownItemImpl20)
        Me.Templates.Items.Add(RibbonDropDownItemImpl21)
        Me.Templates.Label = "Templates"
        Me.Templates.Name = "Templates"
        Me.Templates.ShowImage = True
        '
        'Box5
        '
        Me.Box5.Items.Add(Me.frames)
        Me.Box5.Name = "Box5"
        '
        'frames
        '
        Me.frames.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.frames.Image = CType(resources.GetObject("frames.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl22.Image = CType(resources.GetObject("RibbonDropDownItemImpl22.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl22.Label = "Frame 01"
        RibbonDropDownItemImpl22.Tag = "T1"
        RibbonDropDownItemImpl23.Image = CType(resources.GetObject("RibbonDropDownItemImpl23.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl23.Label = "Frame 02"
        RibbonDropDownItemImpl23.Tag = "T2"
        RibbonDropDownItemImpl24.Image = CType(resources.GetObject("RibbonDropDownItemImpl24.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl24.Label = "Frame 03"
        RibbonDropDownItemImpl24.Tag = "T3"
        RibbonDropDownItemImpl25.Image = CType(resources.GetObject("RibbonDropDownItemImpl25.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl25.Label = "Frame 04"
        RibbonDropDownItemImpl25.Tag = "T4"
        RibbonDropDownItemImpl26.Image = CType(resources.GetObject("RibbonDropDownItemImpl26.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl26.Label = "Frame 05"
        RibbonDropDownItemImpl26.Tag = "T5"
        RibbonDropDownItemImpl27.Image = CType(resources.GetObject("RibbonDropDownItemImpl27.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl27.Label = "Frame 06"
        RibbonDropDownItemImpl27.Tag = "T6"
        RibbonDropDownItemImpl28.Image = CType(resources.GetObject("RibbonDropDownItemImpl28.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl28.Label = "Frame 07"
        RibbonDropDownItemImpl28.Tag = "T7"
        RibbonDropDownItemImpl29.Image = CType(resources.GetObject("RibbonDropDownItemImpl29.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl29.Label = "Frame 08"
        RibbonDropDownItemImpl30.Image = CType(resources.GetObject("RibbonDropDownItemImpl30.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl30.Label = "Frame 09"
        RibbonDropDownItemImpl31.Image = CType(resources.GetObject("RibbonDropDownItemImpl31.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl31.Label = "Frame 10"
        RibbonDropDownItemImpl32.Image = CType(resources.GetObject("RibbonDropDownItemImpl32.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl32.Label = "Frame 11"
        RibbonDropDownItemImpl33.Image = CType(resources.GetObject("RibbonDropDownItemImpl33.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl33.Label = "Frame 12"
        RibbonDropDownItemImpl34.Image = CType(resources.GetObject("RibbonDropDownItemImpl34.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl34.Label = "Frame 13"
        RibbonDropDownItemImpl35.Image = CType(resources.GetObject("RibbonDropDownItemImpl35.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl35.Label = "Frame 14"
        RibbonDropDownItemImpl36.Image = CType(resources.GetObject("RibbonDropDownItemImpl36.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl36.Label = "Frame 15"
        RibbonDropDownItemImpl37.Image = CType(resources.GetObject("RibbonDropDownItemImpl37.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl37.Label = "Frame 16"
        RibbonDropDownItemImpl38.Image = CType(resources.GetObject("RibbonDropDownItemImpl38.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl38.Label = "Frame 17"
        RibbonDropDownItemImpl39.Image = CType(resources.GetObject("RibbonDropDownItemImpl39.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl39.Label = "Frame 18"
        RibbonDropDownItemImpl40.Image = CType(resources.GetObject("RibbonDropDownItemImpl40.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl40.Label = "Frame 19"
        RibbonDropDownItemImpl41.Image = CType(resources.GetObject("RibbonDropDownItemImpl41.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl41.Label = "Frame 20"
        RibbonDropDownItemImpl42.Image = CType(resources.GetObject("RibbonDropDownItemImpl42.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl42.Label = "Frame 21"
        RibbonDropDownItemImpl43.Image = CType(resources.GetObject("RibbonDropDownItemImpl43.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl43.Label = "Frame 22"
        RibbonDropDownItemImpl44.Image = CType(resources.GetObject("RibbonDropDownItemImpl44.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl44.Label = "Frame 23"
        RibbonDropDownItemImpl45.Image = CType(resources.GetObject("RibbonDropDownItemImpl45.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl45.Label = "Frame 24"
        RibbonDropDownItemImpl46.Image = CType(resources.GetObject("RibbonDropDownItemImpl46.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl46.Label = "Frame 25"
        Me.frames.Items.Add(RibbonDropDownItemImpl22)
        Me.frames.Items.Add(RibbonDropDownItemImpl23)
        Me.frames.Items.Add(RibbonDropDownItemImpl24)
        Me.frames.Items.Add(RibbonDropDownItemImpl25)
        Me.frames.Items.Add(RibbonDropDownItemImpl26)
        Me.frames.Items.Add(RibbonDropDownItemImpl27)
        Me.frames.Items.Add(RibbonDropDownItemImpl28)
        Me.frames.Items.Add(RibbonDropDownItemImpl29)
        Me.frames.Items.Add(RibbonDropDownItemImpl30)
        Me.frames.Items.Add(RibbonDropDownItemImpl31)
        Me.frames.Items.Add(RibbonDropDownItemImpl32)
        Me.frames.Items.Add(RibbonDropDownItemImpl33)
        Me.frames.Items.Add(RibbonDropDownItemImpl34)
        Me.frames.Items.Add(RibbonDropDownItemImpl35)
        Me.frames.Items.Add(RibbonDropDownItemImpl36)
        Me.frames.Items.Add(RibbonDropDownItemImpl37)
        Me.frames.Items.Add(RibbonDropDownItemImpl38)
        Me.frames.Items.Add(RibbonDropDownItemImpl39)
        Me.frames.Items.Add(RibbonDropDownItemImpl40)
        Me.frames.Items.Add(RibbonDropDownItemImpl41)
        Me.frames.Items.Add(RibbonDropDownItemImpl42)
        Me.frames.Items.Add(RibbonDropDownItemImpl43)
        Me.frames.Items.Add(RibbonDropDownItemImpl44)
        Me.frames.Items.Add(RibbonDropDownItemImpl45)
        Me.frames.Items.Add(RibbonDropDownItemImpl46)
        Me.frames.Label = "Frames"
        Me.frames.Name = "frames"
        Me.frames.ShowImage = True
        '
        'Group3
        '
        Me.Group3.Items.Add(Me.Box3)
        Me.Group3.Label = "Web Search"
        Me.Group3.Name = "Group3"
        '
        'Box3
        '
        Me.Box3.BoxStyle = Microsoft.Office.Tools.Ribbon.RibbonBoxStyle.Vertical
        Me.Box3.Items.Add(Me.txtsearch)
        Me.Box3.Items.Add(Me.externalbox)
        Me.Box3.Items.Add(Me.btnsearch)
        Me.Box3.Name = "Box3"
        '
        'txtsearch
        '
        Me.txtsearch.Image = CType(resources.GetObject("txtsearch.Image"), System.Drawing.Image)
        Me.txtsearch.Label = "Sentence :"
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.ScreenTip = "tape word to search on the web"
        Me.txtsearch.ShowImage = True
        Me.txtsearch.Text = Nothing
        '
        'externalbox
        '
        Me.externalbox.Label = "External Page"
        Me.externalbox.Name = "externalbox"
        Me.externalbox.ScreenTip = "Select it if you want to show search in external page"
        '
        'btnsearch
        '
        Me.btnsearch.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.btnsearch.Image = CType(resources.GetObject("btnsearch.Image"), System.Drawing.Image)
        Me.btnsearch.Label = "Search"
        Me.btnsearch.Name = "btnsearch"
        Me.btnsearch.ScreenTip = "Click here to search for entered text"
        Me.btnsearch.ShowImage = True
        '
        'Group4
        '
        Me.Group4.Items.Add(Me.Box4)
        Me.Group4.Label = "Translation"
        Me.Group4.Name = "Group4"
        '
        'Box4
        '
        Me.Box4.BoxStyle = Microsoft.Office.Tools.Ribbon.RibbonBoxStyle.Vertical
        Me.Box4.Items.Add(Me.traducTo)
        Me.Box4.Items.Add(Me.traducTxt)
        Me.Box4.Items.Add(Me.traduc)
        Me.Box4.Items.Add(Me.seltraduc)
        Me.Box4.Name = "Box4"
        '
        'traducTo
        '
        Me.traducTo.Image = CType(resources.GetObject("traducTo.Image"), System.Drawing.Image)
        RibbonDropDownItemImpl47.Label = "English"
        RibbonDropDownItemImpl48.Label = "French"
        RibbonDropDownItemImpl49.Label = "Spanish"
        RibbonDropDownItemImpl50.Label = "Arabic"
        RibbonDropDownItemImpl51.Label = "German"
        RibbonDropDownItemImpl52.Label = "Chinese"
        RibbonDropDownItemImpl53.Label = "Japanese"
        RibbonDropDownItemImpl54.Label = "Russian"
        RibbonDropDownItemImpl55.Label = "Portuguese"
        RibbonDropDownItemImpl56.Label = "Greek"
        RibbonDropDownItemImpl57.Label = "Italian"
        RibbonDropDownItemImpl58.Label = "Dutch"
        RibbonDropDownItemImpl59.Label = "Danish"
        RibbonDropDownItemImpl60.Label = "Swedish"
        RibbonDropDownItemImpl61.Label = "Irish"
        RibbonDropDownItemImpl62.Label = "Hindi"
        RibbonDropDownItemImpl63.Label = "Turkish"
        RibbonDropDownItemImpl64.Label = "Persian"
        RibbonDropDownItemImpl65.Label = "Hebrew"
        Me.traducTo.Items.Add(RibbonDropDownItemImpl47)
        Me.traducTo.Items.Add(RibbonDropDownItemImpl48)
        Me.traducTo.Items.Add(RibbonDropDownItemImpl49)
        Me.traducTo.Items.Add(RibbonDropDownItemImpl50)
        Me.traducTo.Items.Add(RibbonDropDownItemImpl51)
        Me.traducTo.Items.Add(RibbonDropDownItemImpl52)
        Me.traducTo.Items.Add(RibbonDropDownItemImpl53)
        Me.traducTo.Items.Add(RibbonDropDownItemImpl54)
        Me.traducTo.Items.Add(RibbonDropDownItemImpl55)
        Me.traducTo.Items.Add(RibbonDropDownItemImpl56)
        Me.traducTo.Items.Add(RibbonDropDownItemImpl57)
        Me.traducTo.Items.Add(RibbonDropDownItemImpl58)
        Me.traducTo.Items.Add(RibbonDropDownItemImpl59)
        Me.traducTo.Items.Add(RibbonDropDownItemImpl60)
        Me.traducTo.Items.Add(RibbonDropDownItemImpl61)
        Me.traducTo.Items.Add(RibbonDropDownItemImpl62)
        Me.traducTo.Items.Add(RibbonDropDownItemImpl63)
        Me.traducTo.Items.Add(RibbonDropDownItemImpl64)
        Me.traducTo.Items.Add(RibbonDropDownItemImpl65)
        Me.traducTo.Label = "Destination Lang. :"
        Me.traducTo.Name = "traducTo"
        Me.traducTo.ScreenTip = "Select language to translate your text"
        Me.traducTo.ShowImage = True
        Me.traducTo.Text = "English"
        '
        'traducTxt
        '
        Me.traducTxt.Image = CType(resources.GetObject("traducTxt.Image"), System.Drawing.Image)
        Me.traducTxt.Label = "Word To Search :"
        Me.traducTxt.Name = "traducTxt"
        Me.traducTxt.ScreenTip = "Tape text you want to translate"
        Me.traducTxt.ShowImage = True
        Me.traducTxt.Text = Nothing
        '
        'traduc
        '
        Me.traduc.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.traduc.Image = CType(resources.GetObject("traduc.Image"), System.Drawing.Image)
        Me.traduc.Label = "Translate"
        Me.traduc.Name = "traduc"
        Me.traduc.ScreenTip = "Translate entered Sentence"
        Me.traduc.ShowImage = True
        '
        'seltraduc
        '
        Me.seltraduc.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.seltraduc.Image = CType(resources.GetObject("seltraduc.Image"), System.Drawing.Image)
        Me.seltraduc.Label = "Trans. Sel."
        Me.seltraduc.Name = "seltraduc"
        Me.seltraduc.ScreenTip = "Translate selected Text"
        Me.seltraduc.ShowImage = True
        '
        'Group2
        '
        Me.Group2.Items.Add(Me.Box6)
        Me.Group2.Label = "Read Text"
        Me.Group2.Name = "Group2"
        '
        'Box6
        '
        Me.Box6.BoxStyle = Microsoft.Office.Tools.Ribbon.RibbonBoxStyle.Vertical
        Me.Box6.Items.Add(Me.readbtn)
        Me.Box6.Items.Add(Me.readselbtn)
        Me.Box6.Name = "Box6"
        '
        'readbtn
        '
        Me.readbtn.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.readbtn.Enabled = False
        Me.readbtn.Image = CType(resources.GetObject("readbtn.Image"), System.Drawing.Image)
        Me.readbtn.Label = "Read All"
        Me.readbtn.Name = "readbtn"
        Me.readbtn.ScreenTip = "Click here to read all text in this file...Soon"
        Me.readbtn.ShowImage = True
        '
        'readselbtn
        '
        Me.readselbtn.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.readselbtn.Enabled = False
        Me.readselbtn.Image = CType(resources.GetObject("readselbtn.Image"), System.Drawing.Image)
        Me.readselbtn.Label = "Read Sel."
        Me.readselbtn.Name = "readselbtn"
        Me.readselbtn.ScreenTip = "Click here to read this file selected text...Soon"
        Me.readselbtn.ShowImage = True
        '
        'Group5
        '
        Me.Group5.Items.Add(Me.Box7)
        Me.Group5.Label = "Help Us"
        Me.Group5.Name = "Group5"
        '
        'Box7
        '
        Me.Box7.BoxStyle = Microsoft.Office.Tools.Ribbon.RibbonBoxStyle.Vertical
        Me.Box7.Items.Add(Me.Button2)
        Me.Box7.Name = "Box7"
        '
        'Button2
        '
        Me.Button2.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Label = "Donate"
        Me.Button2.Name = "Button2"
        Me.Button2.ScreenTip = "If you like this addIn donate to help us developp it more ...Thank you"
        Me.Button2.ShowImage = True
        '
        'myribbon
        '
        Me.Name = "myribbon"
        Me.RibbonType = "Microsoft.Word.Document"
        Me.Tabs.Add(Me.Tab1)
        Me.Tab1.ResumeLayout(False)
        Me.Tab1.PerformLayout()
        Me.Group1.ResumeLayout(False)
        Me.Group1.PerformLayout()
        Me.Box1.ResumeLayout(False)
        Me.Box1.PerformLayout()
        Me.Box2.ResumeLayout(False)
        Me.Box2.PerformLayout()
        Me.Box5.ResumeLayout(False)
        Me.Box5.PerformLayout()
        Me.Group3.ResumeLayout(False)
        Me.Group3.PerformLayout()
        Me.Box3.ResumeLayout(False)
        Me.Box3.PerformLayout()
        Me.Group4.ResumeLayout(False)
        Me.Group4.PerformLayout()
        Me.Box4.ResumeLayout(False)
        Me.Box4.PerformLayout()
        Me.Group2.ResumeLayout(False)
        Me.Group2.PerformLayout()
        Me.Box6.ResumeLayout(False)
        Me.Box6.PerformLayout()
        Me.Group5.ResumeLayout(False)
        Me.Group5.PerformLayout()
        Me.Box7.ResumeLayout(False)
        Me.Box7.PerformLayout()

    End Sub

    Friend WithEvents Tab1 As Microsoft.Office.Tools.Ribbon.RibbonTab
    Friend WithEvents Group1 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents Templates As Microsoft.Office.Tools.Ribbon.RibbonGallery
    Friend WithEvents Box1 As Microsoft.Office.Tools.Ribbon.RibbonBox
    Friend WithEvents roundcheck As Microsoft.Office.Tools.Ribbon.RibbonCheckBox
    Friend WithEvents Box2 As Microsoft.Office.Tools.Ribbon.RibbonBox
    Friend WithEvents Group3 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents Box3 As Microsoft.Office.Tools.Ribbon.RibbonBox
    Friend WithEvents externalbox As Microsoft.Office.Tools.Ribbon.RibbonCheckBox
    Friend WithEvents btnsearch As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents txtsearch As Microsoft.Office.Tools.Ribbon.RibbonEditBox
    Friend WithEvents Group4 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents Box4 As Microsoft.Office.Tools.Ribbon.RibbonBox
    Friend WithEvents traducTxt As Microsoft.Office.Tools.Ribbon.RibbonEditBox
    Friend WithEvents traducTo As Microsoft.Office.Tools.Ribbon.RibbonComboBox
    Friend WithEvents traduc As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents seltraduc As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Label1 As Microsoft.Office.Tools.Ribbon.RibbonLabel
    Friend WithEvents Box5 As Microsoft.Office.Tools.Ribbon.RibbonBox
    Friend WithEvents frames As Microsoft.Office.Tools.Ribbon.RibbonGallery
    Friend WithEvents Group2 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents Box6 As Microsoft.Office.Tools.Ribbon.RibbonBox
    Friend WithEvents readbtn As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents readselbtn As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Group5 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents Box7 As Microsoft.Office.Tools.Ribbon.RibbonBox
    Friend WithEvents Button2 As Microsoft.Office.Tools.Ribbon.RibbonButton
End Class

Partial Class ThisRibbonCollection

    <System.Diagnostics.DebuggerNonUserCode()> _
    Friend ReadOnly Property myribbon() As mirezo.myribbon
        Get
            Return Me.GetRibbon(Of mirezo.myribbon)()
        End Get
    End Property
End Class
