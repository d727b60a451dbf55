<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTRANSFORMADORES
    Inherits AnalisisFlujoCargas.frmDatos

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim IDTRAFOLabel As System.Windows.Forms.Label
        Dim SNLabel As System.Windows.Forms.Label
        Dim RTRAFOLabel As System.Windows.Forms.Label
        Dim XTRAFOLabel As System.Windows.Forms.Label
        Dim TTRAFOLabel As System.Windows.Forms.Label
        Dim TANGTRAFOLabel As System.Windows.Forms.Label
        Dim PNUDO1Label As System.Windows.Forms.Label
        Dim PNUDO2Label As System.Windows.Forms.Label
        Dim QNUDO1Label As System.Windows.Forms.Label
        Dim QNUDO2Label As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTRANSFORMADORES))
        Dim IDNUDO1Label1 As System.Windows.Forms.Label
        Dim IDNUDO2Label1 As System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SNTextBox = New System.Windows.Forms.TextBox()
        Me.TRANSFORMADORESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RedelectricaDataSet = New AnalisisFlujoCargas.redelectricaDataSet()
        Me.IDTRAFOTextBox = New System.Windows.Forms.TextBox()
        Me.RTRAFOTextBox = New AnalisisFlujoCargas.NumericTextBox()
        Me.XTRAFOTextBox = New AnalisisFlujoCargas.NumericTextBox()
        Me.TTRAFOTextBox = New AnalisisFlujoCargas.NumericTextBox()
        Me.TANGTRAFOTextBox = New AnalisisFlujoCargas.NumericTextBox()
        Me.PNUDO1TextBox = New System.Windows.Forms.TextBox()
        Me.PNUDO2TextBox = New System.Windows.Forms.TextBox()
        Me.QNUDO1TextBox = New System.Windows.Forms.TextBox()
        Me.QNUDO2TextBox = New System.Windows.Forms.TextBox()
        Me.CONEXIONCheckBox = New System.Windows.Forms.CheckBox()
        Me.TRANSFORMADORESTableAdapter = New AnalisisFlujoCargas.redelectricaDataSetTableAdapters.TRANSFORMADORESTableAdapter()
        Me.TRANSFORMADORESBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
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
        Me.TableAdapterManager = New AnalisisFlujoCargas.redelectricaDataSetTableAdapters.TableAdapterManager()
        Me.IDNUDO1TextBox = New System.Windows.Forms.TextBox()
        Me.IDNUDO2TextBox = New System.Windows.Forms.TextBox()
        IDTRAFOLabel = New System.Windows.Forms.Label()
        SNLabel = New System.Windows.Forms.Label()
        RTRAFOLabel = New System.Windows.Forms.Label()
        XTRAFOLabel = New System.Windows.Forms.Label()
        TTRAFOLabel = New System.Windows.Forms.Label()
        TANGTRAFOLabel = New System.Windows.Forms.Label()
        PNUDO1Label = New System.Windows.Forms.Label()
        PNUDO2Label = New System.Windows.Forms.Label()
        QNUDO1Label = New System.Windows.Forms.Label()
        QNUDO2Label = New System.Windows.Forms.Label()
        IDNUDO1Label1 = New System.Windows.Forms.Label()
        IDNUDO2Label1 = New System.Windows.Forms.Label()
        CType(Me.TRANSFORMADORESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RedelectricaDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TRANSFORMADORESBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TRANSFORMADORESBindingNavigator.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(440, 341)
        Me.btnCancelar.TabIndex = 11
        '
        'btnBorrar
        '
        Me.btnBorrar.Location = New System.Drawing.Point(440, 312)
        Me.btnBorrar.TabIndex = 10
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(440, 284)
        Me.btnAceptar.TabIndex = 9
        '
        'SNLabel
        '
        SNLabel.AutoSize = True
        SNLabel.Location = New System.Drawing.Point(11, 176)
        SNLabel.Name = "SNLabel"
        SNLabel.Size = New System.Drawing.Size(87, 13)
        SNLabel.TabIndex = 107
        SNLabel.Text = "S Nominal (MVA)"
        '
        'IDTRAFOLabel
        '
        IDTRAFOLabel.AutoSize = True
        IDTRAFOLabel.Location = New System.Drawing.Point(12, 54)
        IDTRAFOLabel.Name = "IDTRAFOLabel"
        IDTRAFOLabel.Size = New System.Drawing.Size(57, 13)
        IDTRAFOLabel.TabIndex = 92
        IDTRAFOLabel.Text = "IDTRAFO:"
        '
        'RTRAFOLabel
        '
        RTRAFOLabel.AutoSize = True
        RTRAFOLabel.Location = New System.Drawing.Point(12, 124)
        RTRAFOLabel.Name = "RTRAFOLabel"
        RTRAFOLabel.Size = New System.Drawing.Size(39, 13)
        RTRAFOLabel.TabIndex = 94
        RTRAFOLabel.Text = "R (p.u)"
        '
        'XTRAFOLabel
        '
        XTRAFOLabel.AutoSize = True
        XTRAFOLabel.Location = New System.Drawing.Point(12, 150)
        XTRAFOLabel.Name = "XTRAFOLabel"
        XTRAFOLabel.Size = New System.Drawing.Size(38, 13)
        XTRAFOLabel.TabIndex = 95
        XTRAFOLabel.Text = "X (p.u)"
        '
        'TTRAFOLabel
        '
        TTRAFOLabel.AutoSize = True
        TTRAFOLabel.Location = New System.Drawing.Point(240, 124)
        TTRAFOLabel.Name = "TTRAFOLabel"
        TTRAFOLabel.Size = New System.Drawing.Size(34, 13)
        TTRAFOLabel.TabIndex = 96
        TTRAFOLabel.Text = "t (p.u)"
        '
        'TANGTRAFOLabel
        '
        TANGTRAFOLabel.AutoSize = True
        TANGTRAFOLabel.Location = New System.Drawing.Point(240, 150)
        TANGTRAFOLabel.Name = "TANGTRAFOLabel"
        TANGTRAFOLabel.Size = New System.Drawing.Size(46, 13)
        TANGTRAFOLabel.TabIndex = 97
        TANGTRAFOLabel.Text = "t-fase (º)"
        '
        'PNUDO1Label
        '
        PNUDO1Label.AutoSize = True
        PNUDO1Label.Location = New System.Drawing.Point(11, 268)
        PNUDO1Label.Name = "PNUDO1Label"
        PNUDO1Label.Size = New System.Drawing.Size(58, 13)
        PNUDO1Label.TabIndex = 98
        PNUDO1Label.Text = "P NUDO1:"
        '
        'PNUDO2Label
        '
        PNUDO2Label.AutoSize = True
        PNUDO2Label.Location = New System.Drawing.Point(239, 268)
        PNUDO2Label.Name = "PNUDO2Label"
        PNUDO2Label.Size = New System.Drawing.Size(58, 13)
        PNUDO2Label.TabIndex = 100
        PNUDO2Label.Text = "P NUDO2:"
        '
        'QNUDO1Label
        '
        QNUDO1Label.AutoSize = True
        QNUDO1Label.Location = New System.Drawing.Point(11, 294)
        QNUDO1Label.Name = "QNUDO1Label"
        QNUDO1Label.Size = New System.Drawing.Size(59, 13)
        QNUDO1Label.TabIndex = 102
        QNUDO1Label.Text = "Q NUDO1:"
        '
        'QNUDO2Label
        '
        QNUDO2Label.AutoSize = True
        QNUDO2Label.Location = New System.Drawing.Point(239, 294)
        QNUDO2Label.Name = "QNUDO2Label"
        QNUDO2Label.Size = New System.Drawing.Size(59, 13)
        QNUDO2Label.TabIndex = 104
        QNUDO2Label.Text = "Q NUDO2:"
        '
        'IDNUDO1Label1
        '
        IDNUDO1Label1.AutoSize = True
        IDNUDO1Label1.Location = New System.Drawing.Point(12, 83)
        IDNUDO1Label1.Name = "IDNUDO1Label1"
        IDNUDO1Label1.Size = New System.Drawing.Size(59, 13)
        IDNUDO1Label1.TabIndex = 111
        IDNUDO1Label1.Text = "IDNUDO1:"
        '
        'IDNUDO2Label1
        '
        IDNUDO2Label1.AutoSize = True
        IDNUDO2Label1.Location = New System.Drawing.Point(240, 83)
        IDNUDO2Label1.Name = "IDNUDO2Label1"
        IDNUDO2Label1.Size = New System.Drawing.Size(59, 13)
        IDNUDO2Label1.TabIndex = 112
        IDNUDO2Label1.Text = "IDNUDO2:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(173, 296)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "MVAr"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(173, 265)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 109
        Me.Label1.Text = "MW"
        '
        'SNTextBox
        '
        Me.SNTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TRANSFORMADORESBindingSource, "SN", True))
        Me.SNTextBox.Location = New System.Drawing.Point(115, 193)
        Me.SNTextBox.Name = "SNTextBox"
        Me.SNTextBox.Size = New System.Drawing.Size(100, 20)
        Me.SNTextBox.TabIndex = 7
        '
        'TRANSFORMADORESBindingSource
        '
        Me.TRANSFORMADORESBindingSource.DataMember = "TRANSFORMADORES"
        Me.TRANSFORMADORESBindingSource.DataSource = Me.RedelectricaDataSet
        '
        'RedelectricaDataSet
        '
        Me.RedelectricaDataSet.DataSetName = "redelectricaDataSet"
        Me.RedelectricaDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'IDTRAFOTextBox
        '
        Me.IDTRAFOTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TRANSFORMADORESBindingSource, "IDTRAFO", True))
        Me.IDTRAFOTextBox.Location = New System.Drawing.Point(94, 51)
        Me.IDTRAFOTextBox.Name = "IDTRAFOTextBox"
        Me.IDTRAFOTextBox.Size = New System.Drawing.Size(121, 20)
        Me.IDTRAFOTextBox.TabIndex = 0
        '
        'RTRAFOTextBox
        '
        Me.RTRAFOTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TRANSFORMADORESBindingSource, "RTRAFO", True))
        Me.RTRAFOTextBox.Decimales = 6
        Me.RTRAFOTextBox.formatoDecimal = "0.0000"
        Me.RTRAFOTextBox.Location = New System.Drawing.Point(115, 121)
        Me.RTRAFOTextBox.Name = "RTRAFOTextBox"
        Me.RTRAFOTextBox.Size = New System.Drawing.Size(100, 20)
        Me.RTRAFOTextBox.TabIndex = 3
        '
        'XTRAFOTextBox
        '
        Me.XTRAFOTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TRANSFORMADORESBindingSource, "XTRAFO", True))
        Me.XTRAFOTextBox.Decimales = 6
        Me.XTRAFOTextBox.formatoDecimal = "0.0000"
        Me.XTRAFOTextBox.Location = New System.Drawing.Point(115, 147)
        Me.XTRAFOTextBox.Name = "XTRAFOTextBox"
        Me.XTRAFOTextBox.Size = New System.Drawing.Size(100, 20)
        Me.XTRAFOTextBox.TabIndex = 4
        '
        'TTRAFOTextBox
        '
        Me.TTRAFOTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TRANSFORMADORESBindingSource, "TTRAFO", True))
        Me.TTRAFOTextBox.Decimales = 6
        Me.TTRAFOTextBox.formatoDecimal = "0.0000"
        Me.TTRAFOTextBox.Location = New System.Drawing.Point(322, 121)
        Me.TTRAFOTextBox.Name = "TTRAFOTextBox"
        Me.TTRAFOTextBox.Size = New System.Drawing.Size(121, 20)
        Me.TTRAFOTextBox.TabIndex = 5
        '
        'TANGTRAFOTextBox
        '
        Me.TANGTRAFOTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TRANSFORMADORESBindingSource, "TANGTRAFO", True))
        Me.TANGTRAFOTextBox.Decimales = 6
        Me.TANGTRAFOTextBox.formatoDecimal = "0.0000"
        Me.TANGTRAFOTextBox.Location = New System.Drawing.Point(322, 147)
        Me.TANGTRAFOTextBox.Name = "TANGTRAFOTextBox"
        Me.TANGTRAFOTextBox.Size = New System.Drawing.Size(121, 20)
        Me.TANGTRAFOTextBox.TabIndex = 6
        '
        'PNUDO1TextBox
        '
        Me.PNUDO1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TRANSFORMADORESBindingSource, "PNUDO1", True))
        Me.PNUDO1TextBox.Enabled = False
        Me.PNUDO1TextBox.Location = New System.Drawing.Point(93, 265)
        Me.PNUDO1TextBox.Name = "PNUDO1TextBox"
        Me.PNUDO1TextBox.Size = New System.Drawing.Size(74, 20)
        Me.PNUDO1TextBox.TabIndex = 99
        Me.PNUDO1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PNUDO2TextBox
        '
        Me.PNUDO2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TRANSFORMADORESBindingSource, "PNUDO2", True))
        Me.PNUDO2TextBox.Enabled = False
        Me.PNUDO2TextBox.Location = New System.Drawing.Point(321, 265)
        Me.PNUDO2TextBox.Name = "PNUDO2TextBox"
        Me.PNUDO2TextBox.Size = New System.Drawing.Size(72, 20)
        Me.PNUDO2TextBox.TabIndex = 101
        Me.PNUDO2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'QNUDO1TextBox
        '
        Me.QNUDO1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TRANSFORMADORESBindingSource, "QNUDO1", True))
        Me.QNUDO1TextBox.Enabled = False
        Me.QNUDO1TextBox.Location = New System.Drawing.Point(93, 291)
        Me.QNUDO1TextBox.Name = "QNUDO1TextBox"
        Me.QNUDO1TextBox.Size = New System.Drawing.Size(74, 20)
        Me.QNUDO1TextBox.TabIndex = 103
        Me.QNUDO1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'QNUDO2TextBox
        '
        Me.QNUDO2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TRANSFORMADORESBindingSource, "QNUDO2", True))
        Me.QNUDO2TextBox.Enabled = False
        Me.QNUDO2TextBox.Location = New System.Drawing.Point(321, 291)
        Me.QNUDO2TextBox.Name = "QNUDO2TextBox"
        Me.QNUDO2TextBox.Size = New System.Drawing.Size(72, 20)
        Me.QNUDO2TextBox.TabIndex = 105
        Me.QNUDO2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CONEXIONCheckBox
        '
        Me.CONEXIONCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.TRANSFORMADORESBindingSource, "CONEXION", True))
        Me.CONEXIONCheckBox.Location = New System.Drawing.Point(260, 49)
        Me.CONEXIONCheckBox.Name = "CONEXIONCheckBox"
        Me.CONEXIONCheckBox.Size = New System.Drawing.Size(121, 24)
        Me.CONEXIONCheckBox.TabIndex = 8
        Me.CONEXIONCheckBox.Text = "Conectado"
        '
        'TRANSFORMADORESTableAdapter
        '
        Me.TRANSFORMADORESTableAdapter.ClearBeforeFill = True
        '
        'TRANSFORMADORESBindingNavigator
        '
        Me.TRANSFORMADORESBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.TRANSFORMADORESBindingNavigator.BindingSource = Me.TRANSFORMADORESBindingSource
        Me.TRANSFORMADORESBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.TRANSFORMADORESBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.TRANSFORMADORESBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.TRANSFORMADORESBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.TRANSFORMADORESBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.TRANSFORMADORESBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.TRANSFORMADORESBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.TRANSFORMADORESBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.TRANSFORMADORESBindingNavigator.Name = "TRANSFORMADORESBindingNavigator"
        Me.TRANSFORMADORESBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.TRANSFORMADORESBindingNavigator.Size = New System.Drawing.Size(527, 25)
        Me.TRANSFORMADORESBindingNavigator.TabIndex = 111
        Me.TRANSFORMADORESBindingNavigator.Text = "BindingNavigator1"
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
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.CARGASCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.CARGASTableAdapter = Nothing
        Me.TableAdapterManager.GENERADORESCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.GENERADORESTableAdapter = Nothing
        Me.TableAdapterManager.LINEASCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.LINEASTableAdapter = Nothing
        Me.TableAdapterManager.NUDOSCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.NUDOSTableAdapter = Nothing
        Me.TableAdapterManager.PARAMETROSFCTableAdapter = Nothing
        Me.TableAdapterManager.SHUNTSCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.SHUNTSTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORMADORESCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORMADORESTableAdapter = Me.TRANSFORMADORESTableAdapter
        Me.TableAdapterManager.UpdateOrder = AnalisisFlujoCargas.redelectricaDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'IDNUDO1TextBox
        '
        Me.IDNUDO1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TRANSFORMADORESBindingSource, "IDNUDO1", True))
        Me.IDNUDO1TextBox.Enabled = False
        Me.IDNUDO1TextBox.Location = New System.Drawing.Point(93, 83)
        Me.IDNUDO1TextBox.Name = "IDNUDO1TextBox"
        Me.IDNUDO1TextBox.Size = New System.Drawing.Size(122, 20)
        Me.IDNUDO1TextBox.TabIndex = 1
        '
        'IDNUDO2TextBox
        '
        Me.IDNUDO2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TRANSFORMADORESBindingSource, "IDNUDO2", True))
        Me.IDNUDO2TextBox.Enabled = False
        Me.IDNUDO2TextBox.Location = New System.Drawing.Point(321, 83)
        Me.IDNUDO2TextBox.Name = "IDNUDO2TextBox"
        Me.IDNUDO2TextBox.Size = New System.Drawing.Size(122, 20)
        Me.IDNUDO2TextBox.TabIndex = 2
        '
        'frmTRANSFORMADORES
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(527, 369)
        Me.Controls.Add(Me.IDNUDO2TextBox)
        Me.Controls.Add(Me.IDNUDO1TextBox)
        Me.Controls.Add(IDNUDO2Label1)
        Me.Controls.Add(IDNUDO1Label1)
        Me.Controls.Add(Me.TRANSFORMADORESBindingNavigator)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(SNLabel)
        Me.Controls.Add(IDTRAFOLabel)
        Me.Controls.Add(Me.IDTRAFOTextBox)
        Me.Controls.Add(Me.SNTextBox)
        Me.Controls.Add(RTRAFOLabel)
        Me.Controls.Add(Me.RTRAFOTextBox)
        Me.Controls.Add(XTRAFOLabel)
        Me.Controls.Add(Me.XTRAFOTextBox)
        Me.Controls.Add(TTRAFOLabel)
        Me.Controls.Add(Me.TTRAFOTextBox)
        Me.Controls.Add(TANGTRAFOLabel)
        Me.Controls.Add(Me.TANGTRAFOTextBox)
        Me.Controls.Add(PNUDO1Label)
        Me.Controls.Add(Me.PNUDO1TextBox)
        Me.Controls.Add(PNUDO2Label)
        Me.Controls.Add(Me.PNUDO2TextBox)
        Me.Controls.Add(QNUDO1Label)
        Me.Controls.Add(Me.QNUDO1TextBox)
        Me.Controls.Add(QNUDO2Label)
        Me.Controls.Add(Me.QNUDO2TextBox)
        Me.Controls.Add(Me.CONEXIONCheckBox)
        Me.Name = "FrmTRANSFORMADORES"
        Me.Text = "TRANSFORMADORES"
        Me.Controls.SetChildIndex(Me.CONEXIONCheckBox, 0)
        Me.Controls.SetChildIndex(Me.QNUDO2TextBox, 0)
        Me.Controls.SetChildIndex(QNUDO2Label, 0)
        Me.Controls.SetChildIndex(Me.QNUDO1TextBox, 0)
        Me.Controls.SetChildIndex(QNUDO1Label, 0)
        Me.Controls.SetChildIndex(Me.PNUDO2TextBox, 0)
        Me.Controls.SetChildIndex(PNUDO2Label, 0)
        Me.Controls.SetChildIndex(Me.PNUDO1TextBox, 0)
        Me.Controls.SetChildIndex(PNUDO1Label, 0)
        Me.Controls.SetChildIndex(Me.TANGTRAFOTextBox, 0)
        Me.Controls.SetChildIndex(TANGTRAFOLabel, 0)
        Me.Controls.SetChildIndex(Me.TTRAFOTextBox, 0)
        Me.Controls.SetChildIndex(TTRAFOLabel, 0)
        Me.Controls.SetChildIndex(Me.XTRAFOTextBox, 0)
        Me.Controls.SetChildIndex(XTRAFOLabel, 0)
        Me.Controls.SetChildIndex(Me.RTRAFOTextBox, 0)
        Me.Controls.SetChildIndex(RTRAFOLabel, 0)
        Me.Controls.SetChildIndex(Me.SNTextBox, 0)
        Me.Controls.SetChildIndex(Me.IDTRAFOTextBox, 0)
        Me.Controls.SetChildIndex(IDTRAFOLabel, 0)
        Me.Controls.SetChildIndex(SNLabel, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.TRANSFORMADORESBindingNavigator, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnBorrar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(IDNUDO1Label1, 0)
        Me.Controls.SetChildIndex(IDNUDO2Label1, 0)
        Me.Controls.SetChildIndex(Me.IDNUDO1TextBox, 0)
        Me.Controls.SetChildIndex(Me.IDNUDO2TextBox, 0)
        CType(Me.TRANSFORMADORESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RedelectricaDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TRANSFORMADORESBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TRANSFORMADORESBindingNavigator.ResumeLayout(False)
        Me.TRANSFORMADORESBindingNavigator.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SNTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IDTRAFOTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RTRAFOTextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents XTRAFOTextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents TTRAFOTextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents TANGTRAFOTextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents PNUDO1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PNUDO2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents QNUDO1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents QNUDO2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents CONEXIONCheckBox As Global.System.Windows.Forms.CheckBox
    Friend WithEvents RedelectricaDataSet As AnalisisFlujoCargas.redelectricaDataSet
    Friend WithEvents TRANSFORMADORESBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TRANSFORMADORESTableAdapter As AnalisisFlujoCargas.redelectricaDataSetTableAdapters.TRANSFORMADORESTableAdapter
    Friend WithEvents TRANSFORMADORESBindingNavigator As System.Windows.Forms.BindingNavigator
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
    Friend WithEvents TableAdapterManager As AnalisisFlujoCargas.redelectricaDataSetTableAdapters.TableAdapterManager
    Friend WithEvents IDNUDO1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IDNUDO2TextBox As System.Windows.Forms.TextBox
End Class
