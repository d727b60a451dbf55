<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLINEAS
    Inherits AnalisisFlujoCargas.frmDatos

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SNLabel As System.Windows.Forms.Label
        Dim PNUDO1Label As System.Windows.Forms.Label
        Dim QNUDO1Label As System.Windows.Forms.Label
        Dim PNUDO2Label As System.Windows.Forms.Label
        Dim IDLINEALabel As System.Windows.Forms.Label
        Dim QNUDO2Label As System.Windows.Forms.Label
        Dim IDNUDO1Label As System.Windows.Forms.Label
        Dim IDNUDO2Label As System.Windows.Forms.Label
        Dim RLINEALabel As System.Windows.Forms.Label
        Dim XLINEALabel As System.Windows.Forms.Label
        Dim GLINEALabel As System.Windows.Forms.Label
        Dim BLINEALabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLINEAS))
        Me.LINEASBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RedelectricaDataSet = New AnalisisFlujoCargas.redelectricaDataSet()
        Me.NUDOSBindingSource2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.NUDOSBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.SNTextBox = New AnalisisFlujoCargas.NumericTextBox()
        Me.PNUDO1TextBox = New System.Windows.Forms.TextBox()
        Me.PNUDO2TextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.QNUDO1TextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.IDLINEATextBox = New System.Windows.Forms.TextBox()
        Me.QNUDO2TextBox = New System.Windows.Forms.TextBox()
        Me.RLINEATextBox = New AnalisisFlujoCargas.NumericTextBox()
        Me.XLINEATextBox = New AnalisisFlujoCargas.NumericTextBox()
        Me.GLINEATextBox = New AnalisisFlujoCargas.NumericTextBox()
        Me.BLINEATextBox = New AnalisisFlujoCargas.NumericTextBox()
        Me.CONEXIONCheckBox = New System.Windows.Forms.CheckBox()
        Me.LINEASBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.LINEASBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.LINEASTableAdapter = New AnalisisFlujoCargas.redelectricaDataSetTableAdapters.LINEASTableAdapter()
        Me.TableAdapterManager = New AnalisisFlujoCargas.redelectricaDataSetTableAdapters.TableAdapterManager()
        Me.NUDOSTableAdapter = New AnalisisFlujoCargas.redelectricaDataSetTableAdapters.NUDOSTableAdapter()
        Me.IDNUDO1TextBox = New System.Windows.Forms.TextBox()
        Me.IDNUDO2TextBox = New System.Windows.Forms.TextBox()
        SNLabel = New System.Windows.Forms.Label()
        PNUDO1Label = New System.Windows.Forms.Label()
        QNUDO1Label = New System.Windows.Forms.Label()
        PNUDO2Label = New System.Windows.Forms.Label()
        IDLINEALabel = New System.Windows.Forms.Label()
        QNUDO2Label = New System.Windows.Forms.Label()
        IDNUDO1Label = New System.Windows.Forms.Label()
        IDNUDO2Label = New System.Windows.Forms.Label()
        RLINEALabel = New System.Windows.Forms.Label()
        XLINEALabel = New System.Windows.Forms.Label()
        GLINEALabel = New System.Windows.Forms.Label()
        BLINEALabel = New System.Windows.Forms.Label()
        CType(Me.LINEASBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RedelectricaDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDOSBindingSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDOSBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LINEASBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LINEASBindingNavigator.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(405, 319)
        Me.btnCancelar.TabIndex = 11
        '
        'btnBorrar
        '
        Me.btnBorrar.Location = New System.Drawing.Point(405, 290)
        Me.btnBorrar.TabIndex = 10
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(405, 262)
        Me.btnAceptar.TabIndex = 9
        '
        'SNLabel
        '
        SNLabel.AutoSize = True
        SNLabel.Location = New System.Drawing.Point(12, 201)
        SNLabel.Name = "SNLabel"
        SNLabel.Size = New System.Drawing.Size(87, 13)
        SNLabel.TabIndex = 69
        SNLabel.Text = "S Nominal (MVA)"
        '
        'PNUDO1Label
        '
        PNUDO1Label.AutoSize = True
        PNUDO1Label.Location = New System.Drawing.Point(12, 259)
        PNUDO1Label.Name = "PNUDO1Label"
        PNUDO1Label.Size = New System.Drawing.Size(55, 13)
        PNUDO1Label.TabIndex = 71
        PNUDO1Label.Text = "PNUDO1:"
        '
        'QNUDO1Label
        '
        QNUDO1Label.AutoSize = True
        QNUDO1Label.Location = New System.Drawing.Point(12, 285)
        QNUDO1Label.Name = "QNUDO1Label"
        QNUDO1Label.Size = New System.Drawing.Size(56, 13)
        QNUDO1Label.TabIndex = 75
        QNUDO1Label.Text = "QNUDO1:"
        '
        'PNUDO2Label
        '
        PNUDO2Label.AutoSize = True
        PNUDO2Label.Location = New System.Drawing.Point(174, 255)
        PNUDO2Label.Name = "PNUDO2Label"
        PNUDO2Label.Size = New System.Drawing.Size(55, 13)
        PNUDO2Label.TabIndex = 73
        PNUDO2Label.Text = "PNUDO2:"
        '
        'IDLINEALabel
        '
        IDLINEALabel.AutoSize = True
        IDLINEALabel.Location = New System.Drawing.Point(12, 48)
        IDLINEALabel.Name = "IDLINEALabel"
        IDLINEALabel.Size = New System.Drawing.Size(52, 13)
        IDLINEALabel.TabIndex = 54
        IDLINEALabel.Text = "IDLINEA:"
        '
        'QNUDO2Label
        '
        QNUDO2Label.AutoSize = True
        QNUDO2Label.Location = New System.Drawing.Point(174, 281)
        QNUDO2Label.Name = "QNUDO2Label"
        QNUDO2Label.Size = New System.Drawing.Size(56, 13)
        QNUDO2Label.TabIndex = 77
        QNUDO2Label.Text = "QNUDO2:"
        '
        'IDNUDO1Label
        '
        IDNUDO1Label.AutoSize = True
        IDNUDO1Label.Location = New System.Drawing.Point(12, 74)
        IDNUDO1Label.Name = "IDNUDO1Label"
        IDNUDO1Label.Size = New System.Drawing.Size(84, 13)
        IDNUDO1Label.TabIndex = 56
        IDNUDO1Label.Text = "IDNUDO Origen"
        '
        'IDNUDO2Label
        '
        IDNUDO2Label.AutoSize = True
        IDNUDO2Label.Location = New System.Drawing.Point(221, 74)
        IDNUDO2Label.Name = "IDNUDO2Label"
        IDNUDO2Label.Size = New System.Drawing.Size(89, 13)
        IDNUDO2Label.TabIndex = 57
        IDNUDO2Label.Text = "IDNUDODestino:"
        '
        'RLINEALabel
        '
        RLINEALabel.AutoSize = True
        RLINEALabel.Location = New System.Drawing.Point(12, 149)
        RLINEALabel.Name = "RLINEALabel"
        RLINEALabel.Size = New System.Drawing.Size(39, 13)
        RLINEALabel.TabIndex = 58
        RLINEALabel.Text = "R (p.u)"
        '
        'XLINEALabel
        '
        XLINEALabel.AutoSize = True
        XLINEALabel.Location = New System.Drawing.Point(12, 175)
        XLINEALabel.Name = "XLINEALabel"
        XLINEALabel.Size = New System.Drawing.Size(38, 13)
        XLINEALabel.TabIndex = 60
        XLINEALabel.Text = "X (p.u)"
        '
        'GLINEALabel
        '
        GLINEALabel.AutoSize = True
        GLINEALabel.Location = New System.Drawing.Point(221, 152)
        GLINEALabel.Name = "GLINEALabel"
        GLINEALabel.Size = New System.Drawing.Size(39, 13)
        GLINEALabel.TabIndex = 62
        GLINEALabel.Text = "G (p.u)"
        '
        'BLINEALabel
        '
        BLINEALabel.AutoSize = True
        BLINEALabel.Location = New System.Drawing.Point(221, 178)
        BLINEALabel.Name = "BLINEALabel"
        BLINEALabel.Size = New System.Drawing.Size(38, 13)
        BLINEALabel.TabIndex = 64
        BLINEALabel.Text = "B (p.u)"
        '
        'LINEASBindingSource
        '
        Me.LINEASBindingSource.DataMember = "LINEAS"
        Me.LINEASBindingSource.DataSource = Me.RedelectricaDataSet
        '
        'RedelectricaDataSet
        '
        Me.RedelectricaDataSet.DataSetName = "redelectricaDataSet"
        Me.RedelectricaDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'NUDOSBindingSource2
        '
        Me.NUDOSBindingSource2.DataMember = "NUDOS"
        Me.NUDOSBindingSource2.DataSource = Me.RedelectricaDataSet
        '
        'NUDOSBindingSource1
        '
        Me.NUDOSBindingSource1.DataMember = "NUDOS"
        Me.NUDOSBindingSource1.DataSource = Me.RedelectricaDataSet
        '
        'SNTextBox
        '
        Me.SNTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LINEASBindingSource, "SN", True))
        Me.SNTextBox.Decimales = 6
        Me.SNTextBox.formatoDecimal = "0.0000"
        Me.SNTextBox.Location = New System.Drawing.Point(115, 198)
        Me.SNTextBox.Name = "SNTextBox"
        Me.SNTextBox.Size = New System.Drawing.Size(90, 20)
        Me.SNTextBox.TabIndex = 8
        '
        'PNUDO1TextBox
        '
        Me.PNUDO1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LINEASBindingSource, "PNUDO1", True))
        Me.PNUDO1TextBox.Enabled = False
        Me.PNUDO1TextBox.Location = New System.Drawing.Point(69, 253)
        Me.PNUDO1TextBox.Name = "PNUDO1TextBox"
        Me.PNUDO1TextBox.Size = New System.Drawing.Size(58, 20)
        Me.PNUDO1TextBox.TabIndex = 72
        Me.PNUDO1TextBox.TabStop = False
        '
        'PNUDO2TextBox
        '
        Me.PNUDO2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LINEASBindingSource, "PNUDO2", True))
        Me.PNUDO2TextBox.Enabled = False
        Me.PNUDO2TextBox.Location = New System.Drawing.Point(235, 252)
        Me.PNUDO2TextBox.Name = "PNUDO2TextBox"
        Me.PNUDO2TextBox.Size = New System.Drawing.Size(57, 20)
        Me.PNUDO2TextBox.TabIndex = 74
        Me.PNUDO2TextBox.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(127, 282)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 81
        Me.Label3.Text = "MVAr"
        '
        'QNUDO1TextBox
        '
        Me.QNUDO1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LINEASBindingSource, "QNUDO1", True))
        Me.QNUDO1TextBox.Enabled = False
        Me.QNUDO1TextBox.Location = New System.Drawing.Point(69, 279)
        Me.QNUDO1TextBox.Name = "QNUDO1TextBox"
        Me.QNUDO1TextBox.Size = New System.Drawing.Size(60, 20)
        Me.QNUDO1TextBox.TabIndex = 76
        Me.QNUDO1TextBox.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(293, 256)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 80
        Me.Label2.Text = "MW"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(127, 256)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 79
        Me.Label1.Text = "MW"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(293, 282)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 82
        Me.Label4.Text = "MVAr"
        '
        'IDLINEATextBox
        '
        Me.IDLINEATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LINEASBindingSource, "IDLINEA", True))
        Me.IDLINEATextBox.Location = New System.Drawing.Point(115, 45)
        Me.IDLINEATextBox.Name = "IDLINEATextBox"
        Me.IDLINEATextBox.Size = New System.Drawing.Size(90, 20)
        Me.IDLINEATextBox.TabIndex = 0
        '
        'QNUDO2TextBox
        '
        Me.QNUDO2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LINEASBindingSource, "QNUDO2", True))
        Me.QNUDO2TextBox.Enabled = False
        Me.QNUDO2TextBox.Location = New System.Drawing.Point(235, 278)
        Me.QNUDO2TextBox.Name = "QNUDO2TextBox"
        Me.QNUDO2TextBox.Size = New System.Drawing.Size(57, 20)
        Me.QNUDO2TextBox.TabIndex = 78
        Me.QNUDO2TextBox.TabStop = False
        '
        'RLINEATextBox
        '
        Me.RLINEATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LINEASBindingSource, "RLINEA", True))
        Me.RLINEATextBox.Decimales = 6
        Me.RLINEATextBox.formatoDecimal = "0.0000"
        Me.RLINEATextBox.Location = New System.Drawing.Point(115, 146)
        Me.RLINEATextBox.Name = "RLINEATextBox"
        Me.RLINEATextBox.Size = New System.Drawing.Size(90, 20)
        Me.RLINEATextBox.TabIndex = 4
        '
        'XLINEATextBox
        '
        Me.XLINEATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LINEASBindingSource, "XLINEA", True))
        Me.XLINEATextBox.Decimales = 6
        Me.XLINEATextBox.formatoDecimal = "0.0000"
        Me.XLINEATextBox.Location = New System.Drawing.Point(115, 172)
        Me.XLINEATextBox.Name = "XLINEATextBox"
        Me.XLINEATextBox.Size = New System.Drawing.Size(90, 20)
        Me.XLINEATextBox.TabIndex = 5
        '
        'GLINEATextBox
        '
        Me.GLINEATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LINEASBindingSource, "GLINEA", True))
        Me.GLINEATextBox.Decimales = 6
        Me.GLINEATextBox.formatoDecimal = "0.0000"
        Me.GLINEATextBox.Location = New System.Drawing.Point(326, 146)
        Me.GLINEATextBox.Name = "GLINEATextBox"
        Me.GLINEATextBox.Size = New System.Drawing.Size(85, 20)
        Me.GLINEATextBox.TabIndex = 6
        '
        'BLINEATextBox
        '
        Me.BLINEATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LINEASBindingSource, "BLINEA", True))
        Me.BLINEATextBox.Decimales = 6
        Me.BLINEATextBox.formatoDecimal = "0.0000"
        Me.BLINEATextBox.Location = New System.Drawing.Point(326, 175)
        Me.BLINEATextBox.Name = "BLINEATextBox"
        Me.BLINEATextBox.Size = New System.Drawing.Size(85, 20)
        Me.BLINEATextBox.TabIndex = 7
        '
        'CONEXIONCheckBox
        '
        Me.CONEXIONCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.LINEASBindingSource, "CONEXION", True))
        Me.CONEXIONCheckBox.Location = New System.Drawing.Point(326, 42)
        Me.CONEXIONCheckBox.Name = "CONEXIONCheckBox"
        Me.CONEXIONCheckBox.Size = New System.Drawing.Size(121, 24)
        Me.CONEXIONCheckBox.TabIndex = 1
        Me.CONEXIONCheckBox.Text = "Conectada"
        '
        'LINEASBindingNavigator
        '
        Me.LINEASBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.LINEASBindingNavigator.BindingSource = Me.LINEASBindingSource
        Me.LINEASBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.LINEASBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.LINEASBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.LINEASBindingNavigatorSaveItem})
        Me.LINEASBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.LINEASBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.LINEASBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.LINEASBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.LINEASBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.LINEASBindingNavigator.Name = "LINEASBindingNavigator"
        Me.LINEASBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.LINEASBindingNavigator.Size = New System.Drawing.Size(492, 25)
        Me.LINEASBindingNavigator.TabIndex = 85
        Me.LINEASBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Agregar nuevo"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(37, 22)
        Me.BindingNavigatorCountItem.Text = "de {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Número total de elementos"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Eliminar"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Mover primero"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Mover anterior"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Posición"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Posición actual"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Mover siguiente"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Mover último"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'LINEASBindingNavigatorSaveItem
        '
        Me.LINEASBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LINEASBindingNavigatorSaveItem.Image = CType(resources.GetObject("LINEASBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.LINEASBindingNavigatorSaveItem.Name = "LINEASBindingNavigatorSaveItem"
        Me.LINEASBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.LINEASBindingNavigatorSaveItem.Text = "Guardar datos"
        '
        'LINEASTableAdapter
        '
        Me.LINEASTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.CARGASCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.CARGASTableAdapter = Nothing
        Me.TableAdapterManager.GENERADORESCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.GENERADORESTableAdapter = Nothing
        Me.TableAdapterManager.LINEASCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.LINEASTableAdapter = Me.LINEASTableAdapter
        Me.TableAdapterManager.NUDOSCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.NUDOSTableAdapter = Me.NUDOSTableAdapter
        Me.TableAdapterManager.PARAMETROSFCTableAdapter = Nothing
        Me.TableAdapterManager.SHUNTSCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.SHUNTSTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORMADORESCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORMADORESTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = AnalisisFlujoCargas.redelectricaDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'NUDOSTableAdapter
        '
        Me.NUDOSTableAdapter.ClearBeforeFill = True
        '
        'IDNUDO1TextBox
        '
        Me.IDNUDO1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LINEASBindingSource, "IDNUDO1", True))
        Me.IDNUDO1TextBox.Enabled = False
        Me.IDNUDO1TextBox.Location = New System.Drawing.Point(115, 74)
        Me.IDNUDO1TextBox.Name = "IDNUDO1TextBox"
        Me.IDNUDO1TextBox.Size = New System.Drawing.Size(90, 20)
        Me.IDNUDO1TextBox.TabIndex = 2
        '
        'IDNUDO2TextBox
        '
        Me.IDNUDO2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.LINEASBindingSource, "IDNUDO2", True))
        Me.IDNUDO2TextBox.Enabled = False
        Me.IDNUDO2TextBox.Location = New System.Drawing.Point(326, 72)
        Me.IDNUDO2TextBox.Name = "IDNUDO2TextBox"
        Me.IDNUDO2TextBox.Size = New System.Drawing.Size(100, 20)
        Me.IDNUDO2TextBox.TabIndex = 3
        '
        'FrmLINEAS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(492, 354)
        Me.Controls.Add(Me.IDNUDO2TextBox)
        Me.Controls.Add(Me.IDNUDO1TextBox)
        Me.Controls.Add(Me.LINEASBindingNavigator)
        Me.Controls.Add(IDLINEALabel)
        Me.Controls.Add(Me.CONEXIONCheckBox)
        Me.Controls.Add(Me.BLINEATextBox)
        Me.Controls.Add(SNLabel)
        Me.Controls.Add(Me.SNTextBox)
        Me.Controls.Add(PNUDO1Label)
        Me.Controls.Add(QNUDO1Label)
        Me.Controls.Add(Me.PNUDO1TextBox)
        Me.Controls.Add(Me.PNUDO2TextBox)
        Me.Controls.Add(PNUDO2Label)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.QNUDO1TextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(BLINEALabel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(QNUDO2Label)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.IDLINEATextBox)
        Me.Controls.Add(IDNUDO1Label)
        Me.Controls.Add(IDNUDO2Label)
        Me.Controls.Add(Me.QNUDO2TextBox)
        Me.Controls.Add(RLINEALabel)
        Me.Controls.Add(Me.RLINEATextBox)
        Me.Controls.Add(XLINEALabel)
        Me.Controls.Add(Me.XLINEATextBox)
        Me.Controls.Add(GLINEALabel)
        Me.Controls.Add(Me.GLINEATextBox)
        Me.Name = "FrmLINEAS"
        Me.Text = "LINEAS"
        Me.Controls.SetChildIndex(Me.GLINEATextBox, 0)
        Me.Controls.SetChildIndex(GLINEALabel, 0)
        Me.Controls.SetChildIndex(Me.XLINEATextBox, 0)
        Me.Controls.SetChildIndex(XLINEALabel, 0)
        Me.Controls.SetChildIndex(Me.RLINEATextBox, 0)
        Me.Controls.SetChildIndex(RLINEALabel, 0)
        Me.Controls.SetChildIndex(Me.QNUDO2TextBox, 0)
        Me.Controls.SetChildIndex(IDNUDO2Label, 0)
        Me.Controls.SetChildIndex(IDNUDO1Label, 0)
        Me.Controls.SetChildIndex(Me.IDLINEATextBox, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(QNUDO2Label, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(BLINEALabel, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.QNUDO1TextBox, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(PNUDO2Label, 0)
        Me.Controls.SetChildIndex(Me.PNUDO2TextBox, 0)
        Me.Controls.SetChildIndex(Me.PNUDO1TextBox, 0)
        Me.Controls.SetChildIndex(QNUDO1Label, 0)
        Me.Controls.SetChildIndex(PNUDO1Label, 0)
        Me.Controls.SetChildIndex(Me.SNTextBox, 0)
        Me.Controls.SetChildIndex(SNLabel, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.btnBorrar, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.BLINEATextBox, 0)
        Me.Controls.SetChildIndex(Me.CONEXIONCheckBox, 0)
        Me.Controls.SetChildIndex(IDLINEALabel, 0)
        Me.Controls.SetChildIndex(Me.LINEASBindingNavigator, 0)
        Me.Controls.SetChildIndex(Me.IDNUDO1TextBox, 0)
        Me.Controls.SetChildIndex(Me.IDNUDO2TextBox, 0)
        CType(Me.LINEASBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RedelectricaDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDOSBindingSource2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDOSBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LINEASBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LINEASBindingNavigator.ResumeLayout(False)
        Me.LINEASBindingNavigator.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SNTextBox As NumericTextBox
    Friend WithEvents PNUDO1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PNUDO2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents QNUDO1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents IDLINEATextBox As System.Windows.Forms.TextBox
    Friend WithEvents QNUDO2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RLINEATextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents XLINEATextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents GLINEATextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents BLINEATextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents CONEXIONCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents RedelectricaDataSet As AnalisisFlujoCargas.redelectricaDataSet
    Friend WithEvents LINEASBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LINEASTableAdapter As AnalisisFlujoCargas.redelectricaDataSetTableAdapters.LINEASTableAdapter
    Friend WithEvents TableAdapterManager As AnalisisFlujoCargas.redelectricaDataSetTableAdapters.TableAdapterManager
    Friend WithEvents LINEASBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LINEASBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents NUDOSTableAdapter As AnalisisFlujoCargas.redelectricaDataSetTableAdapters.NUDOSTableAdapter
    Friend WithEvents NUDOSBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents IDNUDO1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IDNUDO2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents NUDOSBindingSource2 As System.Windows.Forms.BindingSource
End Class
