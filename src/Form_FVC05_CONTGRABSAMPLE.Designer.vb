<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_FVC05_CONTGRABSAMPLE
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim CFviDisplay1 As FVIL.GDI.CFviDisplay = New FVIL.GDI.CFviDisplay
        Dim CFviDisplay2 As FVIL.GDI.CFviDisplay = New FVIL.GDI.CFviDisplay
        Dim CFviDisplay3 As FVIL.GDI.CFviDisplay = New FVIL.GDI.CFviDisplay
        Dim CFviDisplay4 As FVIL.GDI.CFviDisplay = New FVIL.GDI.CFviDisplay
        Dim CFviDrawAscope1 As FVIL.GDI.CFviDrawAscope = New FVIL.GDI.CFviDrawAscope
        Dim CFviDrawGrid1 As FVIL.GDI.CFviDrawGrid = New FVIL.GDI.CFviDrawGrid
        Dim CFviDrawPatternModify1 As FVIL.GDI.CFviDrawPatternModify = New FVIL.GDI.CFviDrawPatternModify
        Dim CFviDrawPatternRegist1 As FVIL.GDI.CFviDrawPatternRegist = New FVIL.GDI.CFviDrawPatternRegist
        Dim CFviGdiBrush1 As FVIL.GDI.CFviGdiBrush = New FVIL.GDI.CFviGdiBrush
        Dim CFviGdiPoint1 As FVIL.GDI.CFviGdiPoint = New FVIL.GDI.CFviGdiPoint
        Dim CFviGdiBrush2 As FVIL.GDI.CFviGdiBrush = New FVIL.GDI.CFviGdiBrush
        Dim CFviGdiPen1 As FVIL.GDI.CFviGdiPen = New FVIL.GDI.CFviGdiPen
        Dim CFviGdiRectangle1 As FVIL.GDI.CFviGdiRectangle = New FVIL.GDI.CFviGdiRectangle
        Dim CFviGdiBrush3 As FVIL.GDI.CFviGdiBrush = New FVIL.GDI.CFviGdiBrush
        Dim CFviGdiPen2 As FVIL.GDI.CFviGdiPen = New FVIL.GDI.CFviGdiPen
        Dim CFviDrawProcarea1 As FVIL.GDI.CFviDrawProcarea = New FVIL.GDI.CFviDrawProcarea
        Dim CFviGdiBrush4 As FVIL.GDI.CFviGdiBrush = New FVIL.GDI.CFviGdiBrush
        Dim CFviDrawAscope2 As FVIL.GDI.CFviDrawAscope = New FVIL.GDI.CFviDrawAscope
        Dim CFviDrawGrid2 As FVIL.GDI.CFviDrawGrid = New FVIL.GDI.CFviDrawGrid
        Dim CFviDrawPatternModify2 As FVIL.GDI.CFviDrawPatternModify = New FVIL.GDI.CFviDrawPatternModify
        Dim CFviDrawPatternRegist2 As FVIL.GDI.CFviDrawPatternRegist = New FVIL.GDI.CFviDrawPatternRegist
        Dim CFviGdiPoint5 As FVIL.GDI.CFviGdiPoint = New FVIL.GDI.CFviGdiPoint
        Dim CFviGdiBrush5 As FVIL.GDI.CFviGdiBrush = New FVIL.GDI.CFviGdiBrush
        Dim CFviGdiPen3 As FVIL.GDI.CFviGdiPen = New FVIL.GDI.CFviGdiPen
        Dim CFviGdiRectangle2 As FVIL.GDI.CFviGdiRectangle = New FVIL.GDI.CFviGdiRectangle
        Dim CFviGdiBrush6 As FVIL.GDI.CFviGdiBrush = New FVIL.GDI.CFviGdiBrush
        Dim CFviGdiPen4 As FVIL.GDI.CFviGdiPen = New FVIL.GDI.CFviGdiPen
        Dim CFviDrawProcarea2 As FVIL.GDI.CFviDrawProcarea = New FVIL.GDI.CFviDrawProcarea
        Dim CFviGdiBrush7 As FVIL.GDI.CFviGdiBrush = New FVIL.GDI.CFviGdiBrush
        Dim CFviDrawAscope3 As FVIL.GDI.CFviDrawAscope = New FVIL.GDI.CFviDrawAscope
        Dim CFviDrawGrid3 As FVIL.GDI.CFviDrawGrid = New FVIL.GDI.CFviDrawGrid
        Dim CFviDrawPatternModify3 As FVIL.GDI.CFviDrawPatternModify = New FVIL.GDI.CFviDrawPatternModify
        Dim CFviDrawPatternRegist3 As FVIL.GDI.CFviDrawPatternRegist = New FVIL.GDI.CFviDrawPatternRegist
        Dim CFviGdiPoint6 As FVIL.GDI.CFviGdiPoint = New FVIL.GDI.CFviGdiPoint
        Dim CFviGdiBrush8 As FVIL.GDI.CFviGdiBrush = New FVIL.GDI.CFviGdiBrush
        Dim CFviGdiPen5 As FVIL.GDI.CFviGdiPen = New FVIL.GDI.CFviGdiPen
        Dim CFviGdiRectangle3 As FVIL.GDI.CFviGdiRectangle = New FVIL.GDI.CFviGdiRectangle
        Dim CFviGdiBrush9 As FVIL.GDI.CFviGdiBrush = New FVIL.GDI.CFviGdiBrush
        Dim CFviGdiPen6 As FVIL.GDI.CFviGdiPen = New FVIL.GDI.CFviGdiPen
        Dim CFviDrawProcarea3 As FVIL.GDI.CFviDrawProcarea = New FVIL.GDI.CFviDrawProcarea
        Dim CFviGdiBrush10 As FVIL.GDI.CFviGdiBrush = New FVIL.GDI.CFviGdiBrush
        Dim CFviDrawAscope4 As FVIL.GDI.CFviDrawAscope = New FVIL.GDI.CFviDrawAscope
        Dim CFviDrawGrid4 As FVIL.GDI.CFviDrawGrid = New FVIL.GDI.CFviDrawGrid
        Dim CFviDrawPatternModify4 As FVIL.GDI.CFviDrawPatternModify = New FVIL.GDI.CFviDrawPatternModify
        Dim CFviDrawPatternRegist4 As FVIL.GDI.CFviDrawPatternRegist = New FVIL.GDI.CFviDrawPatternRegist
        Dim CFviGdiPoint7 As FVIL.GDI.CFviGdiPoint = New FVIL.GDI.CFviGdiPoint
        Dim CFviGdiBrush11 As FVIL.GDI.CFviGdiBrush = New FVIL.GDI.CFviGdiBrush
        Dim CFviGdiPen7 As FVIL.GDI.CFviGdiPen = New FVIL.GDI.CFviGdiPen
        Dim CFviGdiRectangle4 As FVIL.GDI.CFviGdiRectangle = New FVIL.GDI.CFviGdiRectangle
        Dim CFviGdiBrush12 As FVIL.GDI.CFviGdiBrush = New FVIL.GDI.CFviGdiBrush
        Dim CFviGdiPen8 As FVIL.GDI.CFviGdiPen = New FVIL.GDI.CFviGdiPen
        Dim CFviDrawProcarea4 As FVIL.GDI.CFviDrawProcarea = New FVIL.GDI.CFviDrawProcarea
        Me.CFviImageViewCH0 = New FVIL.Forms.CFviImageView
        Me.TextBoxTime = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonGrabOne = New System.Windows.Forms.Button
        Me.ButtonGrabContinue = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ButtonMinus = New System.Windows.Forms.Button
        Me.ButtonPlus = New System.Windows.Forms.Button
        Me.ButtonFit = New System.Windows.Forms.Button
        Me.ButtonMag1 = New System.Windows.Forms.Button
        Me.CheckBoxAscope = New System.Windows.Forms.CheckBox
        Me.ButtonReLoadIni = New System.Windows.Forms.Button
        Me.ButtonSaveImage = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.NumericUpDownBufConfigNum = New System.Windows.Forms.NumericUpDown
        Me.TextBoxMaxImgNum = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.CheckBoxCH1Bin = New System.Windows.Forms.CheckBox
        Me.CheckBoxCH0Bin = New System.Windows.Forms.CheckBox
        Me.CheckBoxCH1Gray = New System.Windows.Forms.CheckBox
        Me.CheckBoxCH0Gray = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TextBoxBufImgIndex = New System.Windows.Forms.TextBox
        Me.ButtonRight = New System.Windows.Forms.Button
        Me.ButtonLeft = New System.Windows.Forms.Button
        Me.NumericUpDownLockImgNum = New System.Windows.Forms.NumericUpDown
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBoxCaptureNumber = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBoxFrame = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.NumericUpDownThresholdCH1 = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.NumericUpDownThresholdCH0 = New System.Windows.Forms.NumericUpDown
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.NumericUpDownOffsetCH1 = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.NumericUpDownOffsetCH0 = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.CFviImageViewCH0BIN = New FVIL.Forms.CFviImageView
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.CFviImageViewCH1 = New FVIL.Forms.CFviImageView
        Me.CFviImageViewCH1BIN = New FVIL.Forms.CFviImageView
        Me.GroupBox3.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.NumericUpDownBufConfigNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDownLockImgNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.NumericUpDownThresholdCH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownThresholdCH0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDownOffsetCH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownOffsetCH0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.SuspendLayout()
        '
        'CFviImageViewCH0
        '
        Me.CFviImageViewCH0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        CFviDisplay1.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviDisplay1.BackBufferMode = CType(FVIL.GDI.BackBufferMode.BACKBUFFER_NONE, FVIL.GDI.BackBufferMode)
        CFviDisplay1.BackBufferSize = New System.Drawing.Size(0, 0)
        CFviGdiBrush1.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiBrush1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiBrush1.DenyDisposeBody = True
        CFviGdiBrush1.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiBrush1.Hatch = FVIL.GDI.HatchStyle.HS_HORIZONTAL
        CFviGdiBrush1.Style = FVIL.GDI.BrushStyle.BS_SOLID
        CFviDisplay1.Background = CFviGdiBrush1
        CFviDisplay1.BkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CFviDisplay1.BkMode = CType(FVIL.GDI.BkMode.BK_OPAQUE, FVIL.GDI.BkMode)
        CFviDisplay1.DenyDisposeBody = False
        CFviDisplay1.DisplayChannel = CType(0, UInteger)
        CFviDisplay1.DisplayRect = New System.Drawing.Rectangle(0, 0, 300, 300)
        CFviDisplay1.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviDisplay1.EssentialMaskColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviDisplay1.EssentialMaskEnable = False
        CFviDisplay1.HalftoneMode = False
        CFviDisplay1.ImageSize = New System.Drawing.Size(640, 480)
        CFviDisplay1.Magnification = 1
        CFviDisplay1.MaskAlpha = CType(127, Byte)
        CFviDisplay1.MaskColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviDisplay1.MaskEnable = False
        CFviDrawAscope1.Active = False
        CFviDrawAscope1.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviDrawAscope1.DenyDisposeBody = False
        CFviDrawAscope1.Enable = False
        CFviDrawAscope1.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviDrawAscope1.Scaling = False
        CFviDrawAscope1.ScalingMode = FVIL.GDI.ScalingMode.SCALING_MANUAL
        CFviDisplay1.OverlayAscope = CFviDrawAscope1
        CFviDrawGrid1.Active = False
        CFviDrawGrid1.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviDrawGrid1.DenyDisposeBody = False
        CFviDrawGrid1.Enable = False
        CFviDrawGrid1.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviDrawGrid1.Scaling = False
        CFviDrawGrid1.ScalingMode = FVIL.GDI.ScalingMode.SCALING_AUTO
        CFviDisplay1.OverlayGrid = CFviDrawGrid1
        CFviDrawPatternModify1.Active = False
        CFviDrawPatternModify1.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviDrawPatternModify1.ColorEssential = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviDrawPatternModify1.ColorMask = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviDrawPatternModify1.DenyDisposeBody = False
        CFviDrawPatternModify1.Enable = False
        CFviDrawPatternModify1.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviDrawPatternModify1.MaskBit = FVIL.Data.Pattern.MaskBit.MASK_BIT_1
        CFviDrawPatternModify1.MaskCursorMode = FVIL.GDI.MaskCursorMode.MASK_CURSOR_SQUARE
        CFviDrawPatternModify1.MaskCursorSize = New System.Drawing.Size(1, 1)
        CFviDrawPatternModify1.Scaling = True
        CFviDrawPatternModify1.ScalingMode = FVIL.GDI.ScalingMode.SCALING_AUTO
        CFviDisplay1.OverlayPatternModify = CFviDrawPatternModify1
        CFviDrawPatternRegist1.Active = False
        CFviDrawPatternRegist1.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiPoint1.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiPoint1.BkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiPoint1.BkMode = CType(FVIL.GDI.BkMode.BK_TRANSPARENT, FVIL.GDI.BkMode)
        CFviGdiBrush2.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiBrush2.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiBrush2.DenyDisposeBody = True
        CFviGdiBrush2.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiBrush2.Hatch = FVIL.GDI.HatchStyle.HS_HORIZONTAL
        CFviGdiBrush2.Style = FVIL.GDI.BrushStyle.BS_SOLID
        CFviGdiPoint1.Brush = CFviGdiBrush2
        CFviGdiPoint1.DenyDisposeBody = False
        CFviGdiPoint1.Enable = True
        CFviGdiPoint1.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiPen1.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiPen1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiPen1.DenyDisposeBody = True
        CFviGdiPen1.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiPen1.Style = FVIL.GDI.PenStyle.PS_SOLID
        CFviGdiPen1.Width = CType(1, UInteger)
        CFviGdiPoint1.Pen = CFviGdiPen1
        CFviGdiPoint1.Select = False
        CFviGdiPoint1.Size = New System.Drawing.Size(10, 10)
        CFviGdiPoint1.Style = FVIL.GDI.FigureStyle.FS_CROSS
        CFviGdiPoint1.X = 10
        CFviGdiPoint1.Y = 10
        CFviDrawPatternRegist1.CenterMark = CFviGdiPoint1
        CFviDrawPatternRegist1.DenyDisposeBody = False
        CFviDrawPatternRegist1.Enable = False
        CFviDrawPatternRegist1.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiRectangle1.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiRectangle1.BkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiRectangle1.BkMode = CType(FVIL.GDI.BkMode.BK_TRANSPARENT, FVIL.GDI.BkMode)
        CFviGdiRectangle1.Bottom = 100
        CFviGdiBrush3.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiBrush3.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiBrush3.DenyDisposeBody = True
        CFviGdiBrush3.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiBrush3.Hatch = FVIL.GDI.HatchStyle.HS_HORIZONTAL
        CFviGdiBrush3.Style = FVIL.GDI.BrushStyle.BS_SOLID
        CFviGdiRectangle1.Brush = CFviGdiBrush3
        CFviGdiRectangle1.DenyDisposeBody = False
        CFviGdiRectangle1.Enable = True
        CFviGdiRectangle1.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiRectangle1.FillAlpha = CType(63, Byte)
        CFviGdiRectangle1.FillColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiRectangle1.FillEnable = True
        CFviGdiRectangle1.Left = 10
        CFviGdiPen2.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiPen2.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiPen2.DenyDisposeBody = True
        CFviGdiPen2.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiPen2.Style = FVIL.GDI.PenStyle.PS_SOLID
        CFviGdiPen2.Width = CType(1, UInteger)
        CFviGdiRectangle1.Pen = CFviGdiPen2
        CFviGdiRectangle1.Right = 100
        CFviGdiRectangle1.RoundSize = New System.Drawing.Size(0, 0)
        CFviGdiRectangle1.Select = False
        CFviGdiRectangle1.Top = 10
        CFviDrawPatternRegist1.RegistRect = CFviGdiRectangle1
        CFviDrawPatternRegist1.Scaling = True
        CFviDrawPatternRegist1.ScalingMode = FVIL.GDI.ScalingMode.SCALING_MANUAL
        CFviDisplay1.OverlayPatternRegist = CFviDrawPatternRegist1
        CFviDrawProcarea1.Active = False
        CFviDrawProcarea1.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviDrawProcarea1.DenyDisposeBody = False
        CFviDrawProcarea1.Enable = False
        CFviDrawProcarea1.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviDrawProcarea1.Scaling = False
        CFviDrawProcarea1.ScalingMode = FVIL.GDI.ScalingMode.SCALING_AUTO
        CFviDisplay1.OverlayProcarea = CFviDrawProcarea1
        CFviDisplay1.PixelMode = CType(0, FVIL.PixelMode)
        Me.CFviImageViewCH0.Display = CFviDisplay1
        Me.CFviImageViewCH0.EnableMouseGrip = False
        Me.CFviImageViewCH0.EnableScrollBar = True
        Me.CFviImageViewCH0.FocusMode = FVIL.Forms.FocusMode.IMAGEFOCUS
        Me.CFviImageViewCH0.Image = Nothing
        Me.CFviImageViewCH0.Location = New System.Drawing.Point(3, 3)
        Me.CFviImageViewCH0.Name = "CFviImageViewCH0"
        Me.CFviImageViewCH0.Size = New System.Drawing.Size(300, 300)
        Me.CFviImageViewCH0.TabIndex = 0
        '
        'TextBoxTime
        '
        Me.TextBoxTime.Location = New System.Drawing.Point(64, 15)
        Me.TextBoxTime.Name = "TextBoxTime"
        Me.TextBoxTime.ReadOnly = True
        Me.TextBoxTime.Size = New System.Drawing.Size(77, 19)
        Me.TextBoxTime.TabIndex = 8
        Me.TextBoxTime.TabStop = False
        Me.TextBoxTime.Text = "0"
        Me.TextBoxTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(143, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 12)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "ms"
        '
        'ButtonGrabOne
        '
        Me.ButtonGrabOne.Location = New System.Drawing.Point(175, 12)
        Me.ButtonGrabOne.Name = "ButtonGrabOne"
        Me.ButtonGrabOne.Size = New System.Drawing.Size(90, 25)
        Me.ButtonGrabOne.TabIndex = 0
        Me.ButtonGrabOne.Text = "Grab One"
        Me.ButtonGrabOne.UseVisualStyleBackColor = True
        '
        'ButtonGrabContinue
        '
        Me.ButtonGrabContinue.Location = New System.Drawing.Point(175, 43)
        Me.ButtonGrabContinue.Name = "ButtonGrabContinue"
        Me.ButtonGrabContinue.Size = New System.Drawing.Size(90, 25)
        Me.ButtonGrabContinue.TabIndex = 1
        Me.ButtonGrabContinue.Text = "Grab Continue"
        Me.ButtonGrabContinue.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ButtonMinus)
        Me.GroupBox3.Controls.Add(Me.ButtonPlus)
        Me.GroupBox3.Controls.Add(Me.ButtonFit)
        Me.GroupBox3.Controls.Add(Me.ButtonMag1)
        Me.GroupBox3.Location = New System.Drawing.Point(15, 489)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(250, 64)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Display Size"
        '
        'ButtonMinus
        '
        Me.ButtonMinus.Location = New System.Drawing.Point(182, 25)
        Me.ButtonMinus.Name = "ButtonMinus"
        Me.ButtonMinus.Size = New System.Drawing.Size(47, 31)
        Me.ButtonMinus.TabIndex = 3
        Me.ButtonMinus.Text = "－"
        Me.ButtonMinus.UseVisualStyleBackColor = True
        '
        'ButtonPlus
        '
        Me.ButtonPlus.Location = New System.Drawing.Point(126, 25)
        Me.ButtonPlus.Name = "ButtonPlus"
        Me.ButtonPlus.Size = New System.Drawing.Size(47, 31)
        Me.ButtonPlus.TabIndex = 2
        Me.ButtonPlus.Text = "＋"
        Me.ButtonPlus.UseVisualStyleBackColor = True
        '
        'ButtonFit
        '
        Me.ButtonFit.Location = New System.Drawing.Point(72, 25)
        Me.ButtonFit.Name = "ButtonFit"
        Me.ButtonFit.Size = New System.Drawing.Size(47, 31)
        Me.ButtonFit.TabIndex = 1
        Me.ButtonFit.Text = "Fit"
        Me.ButtonFit.UseVisualStyleBackColor = True
        '
        'ButtonMag1
        '
        Me.ButtonMag1.Location = New System.Drawing.Point(18, 25)
        Me.ButtonMag1.Name = "ButtonMag1"
        Me.ButtonMag1.Size = New System.Drawing.Size(47, 31)
        Me.ButtonMag1.TabIndex = 0
        Me.ButtonMag1.Text = "x１"
        Me.ButtonMag1.UseVisualStyleBackColor = True
        '
        'CheckBoxAscope
        '
        Me.CheckBoxAscope.AutoSize = True
        Me.CheckBoxAscope.Location = New System.Drawing.Point(192, 559)
        Me.CheckBoxAscope.Name = "CheckBoxAscope"
        Me.CheckBoxAscope.Size = New System.Drawing.Size(62, 16)
        Me.CheckBoxAscope.TabIndex = 7
        Me.CheckBoxAscope.Text = "Ascope"
        Me.CheckBoxAscope.UseVisualStyleBackColor = True
        '
        'ButtonReLoadIni
        '
        Me.ButtonReLoadIni.Location = New System.Drawing.Point(33, 581)
        Me.ButtonReLoadIni.Name = "ButtonReLoadIni"
        Me.ButtonReLoadIni.Size = New System.Drawing.Size(100, 33)
        Me.ButtonReLoadIni.TabIndex = 5
        Me.ButtonReLoadIni.Text = "ReLoad Ini File"
        Me.ButtonReLoadIni.UseVisualStyleBackColor = True
        '
        'ButtonSaveImage
        '
        Me.ButtonSaveImage.Location = New System.Drawing.Point(144, 581)
        Me.ButtonSaveImage.Name = "ButtonSaveImage"
        Me.ButtonSaveImage.Size = New System.Drawing.Size(100, 33)
        Me.ButtonSaveImage.TabIndex = 6
        Me.ButtonSaveImage.Text = "Save Image"
        Me.ButtonSaveImage.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBoxCaptureNumber)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBoxFrame)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ButtonSaveImage)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBoxTime)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ButtonReLoadIni)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CheckBoxAscope)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ButtonGrabOne)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ButtonGrabContinue)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer1.Size = New System.Drawing.Size(912, 626)
        Me.SplitContainer1.SplitterDistance = 279
        Me.SplitContainer1.TabIndex = 11
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.NumericUpDownBufConfigNum)
        Me.GroupBox5.Controls.Add(Me.TextBoxMaxImgNum)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.CheckBoxCH1Bin)
        Me.GroupBox5.Controls.Add(Me.CheckBoxCH0Bin)
        Me.GroupBox5.Controls.Add(Me.CheckBoxCH1Gray)
        Me.GroupBox5.Controls.Add(Me.CheckBoxCH0Gray)
        Me.GroupBox5.Location = New System.Drawing.Point(15, 117)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(250, 108)
        Me.GroupBox5.TabIndex = 21
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Input Channel"
        '
        'NumericUpDownBufConfigNum
        '
        Me.NumericUpDownBufConfigNum.Location = New System.Drawing.Point(192, 85)
        Me.NumericUpDownBufConfigNum.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownBufConfigNum.Name = "NumericUpDownBufConfigNum"
        Me.NumericUpDownBufConfigNum.Size = New System.Drawing.Size(52, 19)
        Me.NumericUpDownBufConfigNum.TabIndex = 7
        Me.NumericUpDownBufConfigNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxMaxImgNum
        '
        Me.TextBoxMaxImgNum.Location = New System.Drawing.Point(192, 59)
        Me.TextBoxMaxImgNum.Name = "TextBoxMaxImgNum"
        Me.TextBoxMaxImgNum.ReadOnly = True
        Me.TextBoxMaxImgNum.Size = New System.Drawing.Size(51, 19)
        Me.TextBoxMaxImgNum.TabIndex = 6
        Me.TextBoxMaxImgNum.Text = "0"
        Me.TextBoxMaxImgNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 87)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(175, 12)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Set Local Buffer Config Number："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(176, 12)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Local Buffer Max Image Number："
        '
        'CheckBoxCH1Bin
        '
        Me.CheckBoxCH1Bin.AutoSize = True
        Me.CheckBoxCH1Bin.Location = New System.Drawing.Point(93, 38)
        Me.CheckBoxCH1Bin.Name = "CheckBoxCH1Bin"
        Me.CheckBoxCH1Bin.Size = New System.Drawing.Size(69, 16)
        Me.CheckBoxCH1Bin.TabIndex = 3
        Me.CheckBoxCH1Bin.Text = "CH1-Bin"
        Me.CheckBoxCH1Bin.UseVisualStyleBackColor = True
        '
        'CheckBoxCH0Bin
        '
        Me.CheckBoxCH0Bin.AutoSize = True
        Me.CheckBoxCH0Bin.Location = New System.Drawing.Point(93, 19)
        Me.CheckBoxCH0Bin.Name = "CheckBoxCH0Bin"
        Me.CheckBoxCH0Bin.Size = New System.Drawing.Size(69, 16)
        Me.CheckBoxCH0Bin.TabIndex = 2
        Me.CheckBoxCH0Bin.Text = "CH0-Bin"
        Me.CheckBoxCH0Bin.UseVisualStyleBackColor = True
        '
        'CheckBoxCH1Gray
        '
        Me.CheckBoxCH1Gray.AutoSize = True
        Me.CheckBoxCH1Gray.Location = New System.Drawing.Point(10, 38)
        Me.CheckBoxCH1Gray.Name = "CheckBoxCH1Gray"
        Me.CheckBoxCH1Gray.Size = New System.Drawing.Size(76, 16)
        Me.CheckBoxCH1Gray.TabIndex = 1
        Me.CheckBoxCH1Gray.Text = "CH1-Gray"
        Me.CheckBoxCH1Gray.UseVisualStyleBackColor = True
        '
        'CheckBoxCH0Gray
        '
        Me.CheckBoxCH0Gray.AutoSize = True
        Me.CheckBoxCH0Gray.Location = New System.Drawing.Point(10, 19)
        Me.CheckBoxCH0Gray.Name = "CheckBoxCH0Gray"
        Me.CheckBoxCH0Gray.Size = New System.Drawing.Size(76, 16)
        Me.CheckBoxCH0Gray.TabIndex = 0
        Me.CheckBoxCH0Gray.Text = "CH0-Gray"
        Me.CheckBoxCH0Gray.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBoxBufImgIndex)
        Me.GroupBox2.Controls.Add(Me.ButtonRight)
        Me.GroupBox2.Controls.Add(Me.ButtonLeft)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownLockImgNum)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 231)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(250, 79)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Lock Image"
        '
        'TextBoxBufImgIndex
        '
        Me.TextBoxBufImgIndex.Location = New System.Drawing.Point(153, 50)
        Me.TextBoxBufImgIndex.Name = "TextBoxBufImgIndex"
        Me.TextBoxBufImgIndex.ReadOnly = True
        Me.TextBoxBufImgIndex.Size = New System.Drawing.Size(90, 19)
        Me.TextBoxBufImgIndex.TabIndex = 7
        Me.TextBoxBufImgIndex.Text = "0"
        Me.TextBoxBufImgIndex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ButtonRight
        '
        Me.ButtonRight.Location = New System.Drawing.Point(79, 49)
        Me.ButtonRight.Name = "ButtonRight"
        Me.ButtonRight.Size = New System.Drawing.Size(60, 20)
        Me.ButtonRight.TabIndex = 6
        Me.ButtonRight.Text = "->"
        Me.ButtonRight.UseVisualStyleBackColor = True
        '
        'ButtonLeft
        '
        Me.ButtonLeft.Location = New System.Drawing.Point(10, 48)
        Me.ButtonLeft.Name = "ButtonLeft"
        Me.ButtonLeft.Size = New System.Drawing.Size(60, 20)
        Me.ButtonLeft.TabIndex = 5
        Me.ButtonLeft.Text = "<-"
        Me.ButtonLeft.UseVisualStyleBackColor = True
        '
        'NumericUpDownLockImgNum
        '
        Me.NumericUpDownLockImgNum.Location = New System.Drawing.Point(123, 17)
        Me.NumericUpDownLockImgNum.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.NumericUpDownLockImgNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownLockImgNum.Name = "NumericUpDownLockImgNum"
        Me.NumericUpDownLockImgNum.Size = New System.Drawing.Size(120, 19)
        Me.NumericUpDownLockImgNum.TabIndex = 2
        Me.NumericUpDownLockImgNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownLockImgNum.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(7, 19)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 12)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Lock Image Number："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(168, 102)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 12)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "(0～4,294,967,295)"
        '
        'TextBoxCaptureNumber
        '
        Me.TextBoxCaptureNumber.Location = New System.Drawing.Point(144, 80)
        Me.TextBoxCaptureNumber.Name = "TextBoxCaptureNumber"
        Me.TextBoxCaptureNumber.Size = New System.Drawing.Size(120, 19)
        Me.TextBoxCaptureNumber.TabIndex = 18
        Me.TextBoxCaptureNumber.Text = "10"
        Me.TextBoxCaptureNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 83)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 12)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Set Capture Number："
        '
        'TextBoxFrame
        '
        Me.TextBoxFrame.Location = New System.Drawing.Point(64, 46)
        Me.TextBoxFrame.Name = "TextBoxFrame"
        Me.TextBoxFrame.ReadOnly = True
        Me.TextBoxFrame.Size = New System.Drawing.Size(77, 19)
        Me.TextBoxFrame.TabIndex = 15
        Me.TextBoxFrame.Text = "0"
        Me.TextBoxFrame.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 12)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Frame："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 12)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Time："
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.NumericUpDownThresholdCH1)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.NumericUpDownThresholdCH0)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Location = New System.Drawing.Point(15, 400)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(250, 74)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Binarize"
        '
        'NumericUpDownThresholdCH1
        '
        Me.NumericUpDownThresholdCH1.Location = New System.Drawing.Point(105, 45)
        Me.NumericUpDownThresholdCH1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownThresholdCH1.Name = "NumericUpDownThresholdCH1"
        Me.NumericUpDownThresholdCH1.Size = New System.Drawing.Size(120, 19)
        Me.NumericUpDownThresholdCH1.TabIndex = 12
        Me.NumericUpDownThresholdCH1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 12)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Bin Thresh CH1："
        '
        'NumericUpDownThresholdCH0
        '
        Me.NumericUpDownThresholdCH0.Location = New System.Drawing.Point(105, 18)
        Me.NumericUpDownThresholdCH0.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownThresholdCH0.Name = "NumericUpDownThresholdCH0"
        Me.NumericUpDownThresholdCH0.Size = New System.Drawing.Size(121, 19)
        Me.NumericUpDownThresholdCH0.TabIndex = 1
        Me.NumericUpDownThresholdCH0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownThresholdCH0.ThousandsSeparator = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(7, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(93, 12)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Bin Thresh CH0："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.NumericUpDownOffsetCH1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownOffsetCH0)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 316)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(250, 78)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Trigger"
        '
        'NumericUpDownOffsetCH1
        '
        Me.NumericUpDownOffsetCH1.Location = New System.Drawing.Point(105, 45)
        Me.NumericUpDownOffsetCH1.Maximum = New Decimal(New Integer() {511, 0, 0, 0})
        Me.NumericUpDownOffsetCH1.Minimum = New Decimal(New Integer() {512, 0, 0, -2147483648})
        Me.NumericUpDownOffsetCH1.Name = "NumericUpDownOffsetCH1"
        Me.NumericUpDownOffsetCH1.Size = New System.Drawing.Size(121, 19)
        Me.NumericUpDownOffsetCH1.TabIndex = 4
        Me.NumericUpDownOffsetCH1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 12)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "CH1 Offset："
        '
        'NumericUpDownOffsetCH0
        '
        Me.NumericUpDownOffsetCH0.Location = New System.Drawing.Point(105, 18)
        Me.NumericUpDownOffsetCH0.Maximum = New Decimal(New Integer() {511, 0, 0, 0})
        Me.NumericUpDownOffsetCH0.Minimum = New Decimal(New Integer() {512, 0, 0, -2147483648})
        Me.NumericUpDownOffsetCH0.Name = "NumericUpDownOffsetCH0"
        Me.NumericUpDownOffsetCH0.Size = New System.Drawing.Size(121, 19)
        Me.NumericUpDownOffsetCH0.TabIndex = 3
        Me.NumericUpDownOffsetCH0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownOffsetCH0.ThousandsSeparator = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "CH0 Offset："
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainer4.Location = New System.Drawing.Point(3, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer4.Size = New System.Drawing.Size(621, 626)
        Me.SplitContainer4.SplitterDistance = 310
        Me.SplitContainer4.SplitterWidth = 10
        Me.SplitContainer4.TabIndex = 6
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 3)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.CFviImageViewCH0)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.CFviImageViewCH0BIN)
        Me.SplitContainer2.Size = New System.Drawing.Size(620, 305)
        Me.SplitContainer2.SplitterDistance = 305
        Me.SplitContainer2.SplitterWidth = 10
        Me.SplitContainer2.TabIndex = 4
        '
        'CFviImageViewCH0BIN
        '
        Me.CFviImageViewCH0BIN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        CFviDisplay2.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviDisplay2.BackBufferMode = CType(FVIL.GDI.BackBufferMode.BACKBUFFER_NONE, FVIL.GDI.BackBufferMode)
        CFviDisplay2.BackBufferSize = New System.Drawing.Size(0, 0)
        CFviGdiBrush4.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiBrush4.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiBrush4.DenyDisposeBody = True
        CFviGdiBrush4.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiBrush4.Hatch = FVIL.GDI.HatchStyle.HS_HORIZONTAL
        CFviGdiBrush4.Style = FVIL.GDI.BrushStyle.BS_SOLID
        CFviDisplay2.Background = CFviGdiBrush4
        CFviDisplay2.BkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CFviDisplay2.BkMode = CType(FVIL.GDI.BkMode.BK_OPAQUE, FVIL.GDI.BkMode)
        CFviDisplay2.DenyDisposeBody = False
        CFviDisplay2.DisplayChannel = CType(0, UInteger)
        CFviDisplay2.DisplayRect = New System.Drawing.Rectangle(0, 0, 300, 300)
        CFviDisplay2.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviDisplay2.EssentialMaskColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviDisplay2.EssentialMaskEnable = False
        CFviDisplay2.HalftoneMode = False
        CFviDisplay2.ImageSize = New System.Drawing.Size(640, 480)
        CFviDisplay2.Magnification = 1
        CFviDisplay2.MaskAlpha = CType(127, Byte)
        CFviDisplay2.MaskColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviDisplay2.MaskEnable = False
        CFviDrawAscope2.Active = False
        CFviDrawAscope2.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviDrawAscope2.DenyDisposeBody = False
        CFviDrawAscope2.Enable = False
        CFviDrawAscope2.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviDrawAscope2.Scaling = False
        CFviDrawAscope2.ScalingMode = FVIL.GDI.ScalingMode.SCALING_MANUAL
        CFviDisplay2.OverlayAscope = CFviDrawAscope2
        CFviDrawGrid2.Active = False
        CFviDrawGrid2.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviDrawGrid2.DenyDisposeBody = False
        CFviDrawGrid2.Enable = False
        CFviDrawGrid2.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviDrawGrid2.Scaling = False
        CFviDrawGrid2.ScalingMode = FVIL.GDI.ScalingMode.SCALING_AUTO
        CFviDisplay2.OverlayGrid = CFviDrawGrid2
        CFviDrawPatternModify2.Active = False
        CFviDrawPatternModify2.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviDrawPatternModify2.ColorEssential = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviDrawPatternModify2.ColorMask = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviDrawPatternModify2.DenyDisposeBody = False
        CFviDrawPatternModify2.Enable = False
        CFviDrawPatternModify2.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviDrawPatternModify2.MaskBit = FVIL.Data.Pattern.MaskBit.MASK_BIT_1
        CFviDrawPatternModify2.MaskCursorMode = FVIL.GDI.MaskCursorMode.MASK_CURSOR_SQUARE
        CFviDrawPatternModify2.MaskCursorSize = New System.Drawing.Size(1, 1)
        CFviDrawPatternModify2.Scaling = True
        CFviDrawPatternModify2.ScalingMode = FVIL.GDI.ScalingMode.SCALING_AUTO
        CFviDisplay2.OverlayPatternModify = CFviDrawPatternModify2
        CFviDrawPatternRegist2.Active = False
        CFviDrawPatternRegist2.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiPoint5.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiPoint5.BkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiPoint5.BkMode = CType(FVIL.GDI.BkMode.BK_TRANSPARENT, FVIL.GDI.BkMode)
        CFviGdiBrush5.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiBrush5.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiBrush5.DenyDisposeBody = True
        CFviGdiBrush5.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiBrush5.Hatch = FVIL.GDI.HatchStyle.HS_HORIZONTAL
        CFviGdiBrush5.Style = FVIL.GDI.BrushStyle.BS_SOLID
        CFviGdiPoint5.Brush = CFviGdiBrush5
        CFviGdiPoint5.DenyDisposeBody = False
        CFviGdiPoint5.Enable = True
        CFviGdiPoint5.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiPen3.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiPen3.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiPen3.DenyDisposeBody = True
        CFviGdiPen3.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiPen3.Style = FVIL.GDI.PenStyle.PS_SOLID
        CFviGdiPen3.Width = CType(1, UInteger)
        CFviGdiPoint5.Pen = CFviGdiPen3
        CFviGdiPoint5.Select = False
        CFviGdiPoint5.Size = New System.Drawing.Size(10, 10)
        CFviGdiPoint5.Style = FVIL.GDI.FigureStyle.FS_CROSS
        CFviGdiPoint5.X = 10
        CFviGdiPoint5.Y = 10
        CFviDrawPatternRegist2.CenterMark = CFviGdiPoint5
        CFviDrawPatternRegist2.DenyDisposeBody = False
        CFviDrawPatternRegist2.Enable = False
        CFviDrawPatternRegist2.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiRectangle2.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiRectangle2.BkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiRectangle2.BkMode = CType(FVIL.GDI.BkMode.BK_TRANSPARENT, FVIL.GDI.BkMode)
        CFviGdiRectangle2.Bottom = 100
        CFviGdiBrush6.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiBrush6.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiBrush6.DenyDisposeBody = True
        CFviGdiBrush6.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiBrush6.Hatch = FVIL.GDI.HatchStyle.HS_HORIZONTAL
        CFviGdiBrush6.Style = FVIL.GDI.BrushStyle.BS_SOLID
        CFviGdiRectangle2.Brush = CFviGdiBrush6
        CFviGdiRectangle2.DenyDisposeBody = False
        CFviGdiRectangle2.Enable = True
        CFviGdiRectangle2.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiRectangle2.FillAlpha = CType(63, Byte)
        CFviGdiRectangle2.FillColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiRectangle2.FillEnable = True
        CFviGdiRectangle2.Left = 10
        CFviGdiPen4.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiPen4.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiPen4.DenyDisposeBody = True
        CFviGdiPen4.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiPen4.Style = FVIL.GDI.PenStyle.PS_SOLID
        CFviGdiPen4.Width = CType(1, UInteger)
        CFviGdiRectangle2.Pen = CFviGdiPen4
        CFviGdiRectangle2.Right = 100
        CFviGdiRectangle2.RoundSize = New System.Drawing.Size(0, 0)
        CFviGdiRectangle2.Select = False
        CFviGdiRectangle2.Top = 10
        CFviDrawPatternRegist2.RegistRect = CFviGdiRectangle2
        CFviDrawPatternRegist2.Scaling = True
        CFviDrawPatternRegist2.ScalingMode = FVIL.GDI.ScalingMode.SCALING_MANUAL
        CFviDisplay2.OverlayPatternRegist = CFviDrawPatternRegist2
        CFviDrawProcarea2.Active = False
        CFviDrawProcarea2.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviDrawProcarea2.DenyDisposeBody = False
        CFviDrawProcarea2.Enable = False
        CFviDrawProcarea2.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviDrawProcarea2.Scaling = False
        CFviDrawProcarea2.ScalingMode = FVIL.GDI.ScalingMode.SCALING_AUTO
        CFviDisplay2.OverlayProcarea = CFviDrawProcarea2
        CFviDisplay2.PixelMode = CType(0, FVIL.PixelMode)
        Me.CFviImageViewCH0BIN.Display = CFviDisplay2
        Me.CFviImageViewCH0BIN.EnableMouseGrip = False
        Me.CFviImageViewCH0BIN.EnableScrollBar = True
        Me.CFviImageViewCH0BIN.FocusMode = FVIL.Forms.FocusMode.IMAGEFOCUS
        Me.CFviImageViewCH0BIN.Image = Nothing
        Me.CFviImageViewCH0BIN.Location = New System.Drawing.Point(3, 3)
        Me.CFviImageViewCH0BIN.Name = "CFviImageViewCH0BIN"
        Me.CFviImageViewCH0BIN.Size = New System.Drawing.Size(300, 300)
        Me.CFviImageViewCH0BIN.TabIndex = 2
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 3)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.CFviImageViewCH1)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.CFviImageViewCH1BIN)
        Me.SplitContainer3.Size = New System.Drawing.Size(620, 300)
        Me.SplitContainer3.SplitterDistance = 305
        Me.SplitContainer3.SplitterWidth = 10
        Me.SplitContainer3.TabIndex = 5
        '
        'CFviImageViewCH1
        '
        Me.CFviImageViewCH1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        CFviDisplay3.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviDisplay3.BackBufferMode = CType(FVIL.GDI.BackBufferMode.BACKBUFFER_NONE, FVIL.GDI.BackBufferMode)
        CFviDisplay3.BackBufferSize = New System.Drawing.Size(0, 0)
        CFviGdiBrush7.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiBrush7.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiBrush7.DenyDisposeBody = True
        CFviGdiBrush7.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiBrush7.Hatch = FVIL.GDI.HatchStyle.HS_HORIZONTAL
        CFviGdiBrush7.Style = FVIL.GDI.BrushStyle.BS_SOLID
        CFviDisplay3.Background = CFviGdiBrush7
        CFviDisplay3.BkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CFviDisplay3.BkMode = CType(FVIL.GDI.BkMode.BK_OPAQUE, FVIL.GDI.BkMode)
        CFviDisplay3.DenyDisposeBody = False
        CFviDisplay3.DisplayChannel = CType(0, UInteger)
        CFviDisplay3.DisplayRect = New System.Drawing.Rectangle(0, 0, 300, 300)
        CFviDisplay3.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviDisplay3.EssentialMaskColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviDisplay3.EssentialMaskEnable = False
        CFviDisplay3.HalftoneMode = False
        CFviDisplay3.ImageSize = New System.Drawing.Size(640, 480)
        CFviDisplay3.Magnification = 1
        CFviDisplay3.MaskAlpha = CType(127, Byte)
        CFviDisplay3.MaskColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviDisplay3.MaskEnable = False
        CFviDrawAscope3.Active = False
        CFviDrawAscope3.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviDrawAscope3.DenyDisposeBody = False
        CFviDrawAscope3.Enable = False
        CFviDrawAscope3.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviDrawAscope3.Scaling = False
        CFviDrawAscope3.ScalingMode = FVIL.GDI.ScalingMode.SCALING_MANUAL
        CFviDisplay3.OverlayAscope = CFviDrawAscope3
        CFviDrawGrid3.Active = False
        CFviDrawGrid3.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviDrawGrid3.DenyDisposeBody = False
        CFviDrawGrid3.Enable = False
        CFviDrawGrid3.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviDrawGrid3.Scaling = False
        CFviDrawGrid3.ScalingMode = FVIL.GDI.ScalingMode.SCALING_AUTO
        CFviDisplay3.OverlayGrid = CFviDrawGrid3
        CFviDrawPatternModify3.Active = False
        CFviDrawPatternModify3.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviDrawPatternModify3.ColorEssential = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviDrawPatternModify3.ColorMask = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviDrawPatternModify3.DenyDisposeBody = False
        CFviDrawPatternModify3.Enable = False
        CFviDrawPatternModify3.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviDrawPatternModify3.MaskBit = FVIL.Data.Pattern.MaskBit.MASK_BIT_1
        CFviDrawPatternModify3.MaskCursorMode = FVIL.GDI.MaskCursorMode.MASK_CURSOR_SQUARE
        CFviDrawPatternModify3.MaskCursorSize = New System.Drawing.Size(1, 1)
        CFviDrawPatternModify3.Scaling = True
        CFviDrawPatternModify3.ScalingMode = FVIL.GDI.ScalingMode.SCALING_AUTO
        CFviDisplay3.OverlayPatternModify = CFviDrawPatternModify3
        CFviDrawPatternRegist3.Active = False
        CFviDrawPatternRegist3.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiPoint6.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiPoint6.BkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiPoint6.BkMode = CType(FVIL.GDI.BkMode.BK_TRANSPARENT, FVIL.GDI.BkMode)
        CFviGdiBrush8.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiBrush8.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiBrush8.DenyDisposeBody = True
        CFviGdiBrush8.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiBrush8.Hatch = FVIL.GDI.HatchStyle.HS_HORIZONTAL
        CFviGdiBrush8.Style = FVIL.GDI.BrushStyle.BS_SOLID
        CFviGdiPoint6.Brush = CFviGdiBrush8
        CFviGdiPoint6.DenyDisposeBody = False
        CFviGdiPoint6.Enable = True
        CFviGdiPoint6.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiPen5.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiPen5.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiPen5.DenyDisposeBody = True
        CFviGdiPen5.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiPen5.Style = FVIL.GDI.PenStyle.PS_SOLID
        CFviGdiPen5.Width = CType(1, UInteger)
        CFviGdiPoint6.Pen = CFviGdiPen5
        CFviGdiPoint6.Select = False
        CFviGdiPoint6.Size = New System.Drawing.Size(10, 10)
        CFviGdiPoint6.Style = FVIL.GDI.FigureStyle.FS_CROSS
        CFviGdiPoint6.X = 10
        CFviGdiPoint6.Y = 10
        CFviDrawPatternRegist3.CenterMark = CFviGdiPoint6
        CFviDrawPatternRegist3.DenyDisposeBody = False
        CFviDrawPatternRegist3.Enable = False
        CFviDrawPatternRegist3.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiRectangle3.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiRectangle3.BkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiRectangle3.BkMode = CType(FVIL.GDI.BkMode.BK_TRANSPARENT, FVIL.GDI.BkMode)
        CFviGdiRectangle3.Bottom = 100
        CFviGdiBrush9.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiBrush9.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiBrush9.DenyDisposeBody = True
        CFviGdiBrush9.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiBrush9.Hatch = FVIL.GDI.HatchStyle.HS_HORIZONTAL
        CFviGdiBrush9.Style = FVIL.GDI.BrushStyle.BS_SOLID
        CFviGdiRectangle3.Brush = CFviGdiBrush9
        CFviGdiRectangle3.DenyDisposeBody = False
        CFviGdiRectangle3.Enable = True
        CFviGdiRectangle3.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiRectangle3.FillAlpha = CType(63, Byte)
        CFviGdiRectangle3.FillColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiRectangle3.FillEnable = True
        CFviGdiRectangle3.Left = 10
        CFviGdiPen6.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiPen6.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiPen6.DenyDisposeBody = True
        CFviGdiPen6.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiPen6.Style = FVIL.GDI.PenStyle.PS_SOLID
        CFviGdiPen6.Width = CType(1, UInteger)
        CFviGdiRectangle3.Pen = CFviGdiPen6
        CFviGdiRectangle3.Right = 100
        CFviGdiRectangle3.RoundSize = New System.Drawing.Size(0, 0)
        CFviGdiRectangle3.Select = False
        CFviGdiRectangle3.Top = 10
        CFviDrawPatternRegist3.RegistRect = CFviGdiRectangle3
        CFviDrawPatternRegist3.Scaling = True
        CFviDrawPatternRegist3.ScalingMode = FVIL.GDI.ScalingMode.SCALING_MANUAL
        CFviDisplay3.OverlayPatternRegist = CFviDrawPatternRegist3
        CFviDrawProcarea3.Active = False
        CFviDrawProcarea3.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviDrawProcarea3.DenyDisposeBody = False
        CFviDrawProcarea3.Enable = False
        CFviDrawProcarea3.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviDrawProcarea3.Scaling = False
        CFviDrawProcarea3.ScalingMode = FVIL.GDI.ScalingMode.SCALING_AUTO
        CFviDisplay3.OverlayProcarea = CFviDrawProcarea3
        CFviDisplay3.PixelMode = CType(0, FVIL.PixelMode)
        Me.CFviImageViewCH1.Display = CFviDisplay3
        Me.CFviImageViewCH1.EnableMouseGrip = False
        Me.CFviImageViewCH1.EnableScrollBar = True
        Me.CFviImageViewCH1.FocusMode = FVIL.Forms.FocusMode.IMAGEFOCUS
        Me.CFviImageViewCH1.Image = Nothing
        Me.CFviImageViewCH1.Location = New System.Drawing.Point(3, 3)
        Me.CFviImageViewCH1.Name = "CFviImageViewCH1"
        Me.CFviImageViewCH1.Size = New System.Drawing.Size(300, 300)
        Me.CFviImageViewCH1.TabIndex = 1
        '
        'CFviImageViewCH1BIN
        '
        Me.CFviImageViewCH1BIN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        CFviDisplay4.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviDisplay4.BackBufferMode = CType(FVIL.GDI.BackBufferMode.BACKBUFFER_NONE, FVIL.GDI.BackBufferMode)
        CFviDisplay4.BackBufferSize = New System.Drawing.Size(0, 0)
        CFviGdiBrush10.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiBrush10.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiBrush10.DenyDisposeBody = True
        CFviGdiBrush10.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiBrush10.Hatch = FVIL.GDI.HatchStyle.HS_HORIZONTAL
        CFviGdiBrush10.Style = FVIL.GDI.BrushStyle.BS_SOLID
        CFviDisplay4.Background = CFviGdiBrush10
        CFviDisplay4.BkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CFviDisplay4.BkMode = CType(FVIL.GDI.BkMode.BK_OPAQUE, FVIL.GDI.BkMode)
        CFviDisplay4.DenyDisposeBody = False
        CFviDisplay4.DisplayChannel = CType(0, UInteger)
        CFviDisplay4.DisplayRect = New System.Drawing.Rectangle(0, 0, 300, 300)
        CFviDisplay4.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviDisplay4.EssentialMaskColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviDisplay4.EssentialMaskEnable = False
        CFviDisplay4.HalftoneMode = False
        CFviDisplay4.ImageSize = New System.Drawing.Size(640, 480)
        CFviDisplay4.Magnification = 1
        CFviDisplay4.MaskAlpha = CType(127, Byte)
        CFviDisplay4.MaskColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviDisplay4.MaskEnable = False
        CFviDrawAscope4.Active = False
        CFviDrawAscope4.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviDrawAscope4.DenyDisposeBody = False
        CFviDrawAscope4.Enable = False
        CFviDrawAscope4.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviDrawAscope4.Scaling = False
        CFviDrawAscope4.ScalingMode = FVIL.GDI.ScalingMode.SCALING_MANUAL
        CFviDisplay4.OverlayAscope = CFviDrawAscope4
        CFviDrawGrid4.Active = False
        CFviDrawGrid4.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviDrawGrid4.DenyDisposeBody = False
        CFviDrawGrid4.Enable = False
        CFviDrawGrid4.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviDrawGrid4.Scaling = False
        CFviDrawGrid4.ScalingMode = FVIL.GDI.ScalingMode.SCALING_AUTO
        CFviDisplay4.OverlayGrid = CFviDrawGrid4
        CFviDrawPatternModify4.Active = False
        CFviDrawPatternModify4.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviDrawPatternModify4.ColorEssential = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviDrawPatternModify4.ColorMask = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviDrawPatternModify4.DenyDisposeBody = False
        CFviDrawPatternModify4.Enable = False
        CFviDrawPatternModify4.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviDrawPatternModify4.MaskBit = FVIL.Data.Pattern.MaskBit.MASK_BIT_1
        CFviDrawPatternModify4.MaskCursorMode = FVIL.GDI.MaskCursorMode.MASK_CURSOR_SQUARE
        CFviDrawPatternModify4.MaskCursorSize = New System.Drawing.Size(1, 1)
        CFviDrawPatternModify4.Scaling = True
        CFviDrawPatternModify4.ScalingMode = FVIL.GDI.ScalingMode.SCALING_AUTO
        CFviDisplay4.OverlayPatternModify = CFviDrawPatternModify4
        CFviDrawPatternRegist4.Active = False
        CFviDrawPatternRegist4.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiPoint7.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiPoint7.BkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiPoint7.BkMode = CType(FVIL.GDI.BkMode.BK_TRANSPARENT, FVIL.GDI.BkMode)
        CFviGdiBrush11.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiBrush11.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiBrush11.DenyDisposeBody = True
        CFviGdiBrush11.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiBrush11.Hatch = FVIL.GDI.HatchStyle.HS_HORIZONTAL
        CFviGdiBrush11.Style = FVIL.GDI.BrushStyle.BS_SOLID
        CFviGdiPoint7.Brush = CFviGdiBrush11
        CFviGdiPoint7.DenyDisposeBody = False
        CFviGdiPoint7.Enable = True
        CFviGdiPoint7.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiPen7.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiPen7.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiPen7.DenyDisposeBody = True
        CFviGdiPen7.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiPen7.Style = FVIL.GDI.PenStyle.PS_SOLID
        CFviGdiPen7.Width = CType(1, UInteger)
        CFviGdiPoint7.Pen = CFviGdiPen7
        CFviGdiPoint7.Select = False
        CFviGdiPoint7.Size = New System.Drawing.Size(10, 10)
        CFviGdiPoint7.Style = FVIL.GDI.FigureStyle.FS_CROSS
        CFviGdiPoint7.X = 10
        CFviGdiPoint7.Y = 10
        CFviDrawPatternRegist4.CenterMark = CFviGdiPoint7
        CFviDrawPatternRegist4.DenyDisposeBody = False
        CFviDrawPatternRegist4.Enable = False
        CFviDrawPatternRegist4.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiRectangle4.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiRectangle4.BkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiRectangle4.BkMode = CType(FVIL.GDI.BkMode.BK_TRANSPARENT, FVIL.GDI.BkMode)
        CFviGdiRectangle4.Bottom = 100
        CFviGdiBrush12.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiBrush12.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiBrush12.DenyDisposeBody = True
        CFviGdiBrush12.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiBrush12.Hatch = FVIL.GDI.HatchStyle.HS_HORIZONTAL
        CFviGdiBrush12.Style = FVIL.GDI.BrushStyle.BS_SOLID
        CFviGdiRectangle4.Brush = CFviGdiBrush12
        CFviGdiRectangle4.DenyDisposeBody = False
        CFviGdiRectangle4.Enable = True
        CFviGdiRectangle4.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiRectangle4.FillAlpha = CType(63, Byte)
        CFviGdiRectangle4.FillColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiRectangle4.FillEnable = True
        CFviGdiRectangle4.Left = 10
        CFviGdiPen8.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviGdiPen8.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiPen8.DenyDisposeBody = True
        CFviGdiPen8.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviGdiPen8.Style = FVIL.GDI.PenStyle.PS_SOLID
        CFviGdiPen8.Width = CType(1, UInteger)
        CFviGdiRectangle4.Pen = CFviGdiPen8
        CFviGdiRectangle4.Right = 100
        CFviGdiRectangle4.RoundSize = New System.Drawing.Size(0, 0)
        CFviGdiRectangle4.Select = False
        CFviGdiRectangle4.Top = 10
        CFviDrawPatternRegist4.RegistRect = CFviGdiRectangle4
        CFviDrawPatternRegist4.Scaling = True
        CFviDrawPatternRegist4.ScalingMode = FVIL.GDI.ScalingMode.SCALING_MANUAL
        CFviDisplay4.OverlayPatternRegist = CFviDrawPatternRegist4
        CFviDrawProcarea4.Active = False
        CFviDrawProcarea4.AllocateOption = CType(FVIL.AllocateLibraryType.LIBRARY_INSIDE_MEMORY, FVIL.AllocateLibraryType)
        CFviDrawProcarea4.DenyDisposeBody = False
        CFviDrawProcarea4.Enable = False
        CFviDrawProcarea4.ErrorCode = FVIL.ErrorCode.SUCCESS
        CFviDrawProcarea4.Scaling = False
        CFviDrawProcarea4.ScalingMode = FVIL.GDI.ScalingMode.SCALING_AUTO
        CFviDisplay4.OverlayProcarea = CFviDrawProcarea4
        CFviDisplay4.PixelMode = CType(0, FVIL.PixelMode)
        Me.CFviImageViewCH1BIN.Display = CFviDisplay4
        Me.CFviImageViewCH1BIN.EnableMouseGrip = False
        Me.CFviImageViewCH1BIN.EnableScrollBar = True
        Me.CFviImageViewCH1BIN.FocusMode = FVIL.Forms.FocusMode.IMAGEFOCUS
        Me.CFviImageViewCH1BIN.Image = Nothing
        Me.CFviImageViewCH1BIN.Location = New System.Drawing.Point(3, 3)
        Me.CFviImageViewCH1BIN.Name = "CFviImageViewCH1BIN"
        Me.CFviImageViewCH1BIN.Size = New System.Drawing.Size(300, 300)
        Me.CFviImageViewCH1BIN.TabIndex = 3
        '
        'Form_FVC05_CONTGRABSAMPLE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(912, 626)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "Form_FVC05_CONTGRABSAMPLE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FVC05 Continue Grab Sample"
        Me.GroupBox3.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.NumericUpDownBufConfigNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NumericUpDownLockImgNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.NumericUpDownThresholdCH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownThresholdCH0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumericUpDownOffsetCH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownOffsetCH0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CFviImageViewCH0 As FVIL.Forms.CFviImageView
    Friend WithEvents TextBoxTime As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonGrabOne As System.Windows.Forms.Button
    Friend WithEvents ButtonGrabContinue As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonMinus As System.Windows.Forms.Button
    Friend WithEvents ButtonPlus As System.Windows.Forms.Button
    Friend WithEvents ButtonFit As System.Windows.Forms.Button
    Friend WithEvents ButtonMag1 As System.Windows.Forms.Button
    Friend WithEvents CheckBoxAscope As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonReLoadIni As System.Windows.Forms.Button
    Friend WithEvents ButtonSaveImage As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownOffsetCH0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownThresholdCH0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownOffsetCH1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownThresholdCH1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CFviImageViewCH1BIN As FVIL.Forms.CFviImageView
    Friend WithEvents CFviImageViewCH0BIN As FVIL.Forms.CFviImageView
    Friend WithEvents CFviImageViewCH1 As FVIL.Forms.CFviImageView
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFrame As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCaptureNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxBufImgIndex As System.Windows.Forms.TextBox
    Friend WithEvents ButtonRight As System.Windows.Forms.Button
    Friend WithEvents ButtonLeft As System.Windows.Forms.Button
    Private WithEvents NumericUpDownLockImgNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxCH0Gray As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCH1Bin As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCH0Bin As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCH1Gray As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMaxImgNum As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownBufConfigNum As System.Windows.Forms.NumericUpDown

End Class
