<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGENERADORES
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
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGENERADORES))
        Dim IDNUDOLabel1 As System.Windows.Forms.Label
        Dim IDGENERADORLabel As System.Windows.Forms.Label
        Dim PgLabel As System.Windows.Forms.Label
        Dim QgLabel As System.Windows.Forms.Label
        Dim PMAXLabel As System.Windows.Forms.Label
        Dim PMINLabel As System.Windows.Forms.Label
        Me.GENERADORESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RedelectricaDataSet = New AnalisisFlujoCargas.redelectricaDataSet()
        Me.NUDOSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.IDGENERADORTextBox = New System.Windows.Forms.TextBox()
        Me.PgTextBox = New AnalisisFlujoCargas.NumericTextBox()
        Me.QgTextBox = New AnalisisFlujoCargas.NumericTextBox()
        Me.VregulCheckBox = New System.Windows.Forms.CheckBox()
        Me.VprogTextBox = New AnalisisFlujoCargas.NumericTextBox()
        Me.PMAXTextBox = New AnalisisFlujoCargas.NumericTextBox()
        Me.PMINTextBox = New AnalisisFlujoCargas.NumericTextBox()
        Me.QMAXTextBox = New AnalisisFlujoCargas.NumericTextBox()
        Me.QMINTextBox = New AnalisisFlujoCargas.NumericTextBox()
        Me.CONEXIONCheckBox = New System.Windows.Forms.CheckBox()
        Me.GENERADORESTableAdapter = New AnalisisFlujoCargas.redelectricaDataSetTableAdapters.GENERADORESTableAdapter()
        Me.TableAdapterManager = New AnalisisFlujoCargas.redelectricaDataSetTableAdapters.TableAdapterManager()
        Me.NUDOSTableAdapter = New AnalisisFlujoCargas.redelectricaDataSetTableAdapters.NUDOSTableAdapter()
        Me.GENERADORESBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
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
        Me.NUDOSGENERADORESBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.IDNUDOTextBox = New System.Windows.Forms.TextBox()
        IDNUDOLabel1 = New System.Windows.Forms.Label()
        IDGENERADORLabel = New System.Windows.Forms.Label()
        PgLabel = New System.Windows.Forms.Label()
        QgLabel = New System.Windows.Forms.Label()
        PMAXLabel = New System.Windows.Forms.Label()
        PMINLabel = New System.Windows.Forms.Label()
        CType(Me.GENERADORESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RedelectricaDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDOSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GENERADORESBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GENERADORESBindingNavigator.SuspendLayout()
        CType(Me.NUDOSGENERADORESBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(329, 244)
        Me.btnCancelar.TabIndex = 13
        '
        'btnBorrar
        '
        Me.btnBorrar.Location = New System.Drawing.Point(329, 215)
        Me.btnBorrar.TabIndex = 12
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(329, 187)
        Me.btnAceptar.TabIndex = 11
        '
        'IDNUDOLabel1
        '
        IDNUDOLabel1.AutoSize = True
        IDNUDOLabel1.Location = New System.Drawing.Point(12, 70)
        IDNUDOLabel1.Name = "IDNUDOLabel1"
        IDNUDOLabel1.Size = New System.Drawing.Size(53, 13)
        IDNUDOLabel1.TabIndex = 70
        IDNUDOLabel1.Text = "IDNUDO:"
        '
        'IDGENERADORLabel
        '
        IDGENERADORLabel.AutoSize = True
        IDGENERADORLabel.Location = New System.Drawing.Point(12, 44)
        IDGENERADORLabel.Name = "IDGENERADORLabel"
        IDGENERADORLabel.Size = New System.Drawing.Size(90, 13)
        IDGENERADORLabel.TabIndex = 55
        IDGENERADORLabel.Text = "IDGENERADOR:"
        '
        'PgLabel
        '
        PgLabel.AutoSize = True
        PgLabel.Location = New System.Drawing.Point(60, 162)
        PgLabel.Name = "PgLabel"
        PgLabel.Size = New System.Drawing.Size(49, 13)
        PgLabel.TabIndex = 60
        PgLabel.Text = "Pg (MW)"
        '
        'QgLabel
        '
        QgLabel.AutoSize = True
        QgLabel.Location = New System.Drawing.Point(140, 162)
        QgLabel.Name = "QgLabel"
        QgLabel.Size = New System.Drawing.Size(56, 13)
        QgLabel.TabIndex = 63
        QgLabel.Text = "Qg (MVAr)"
        '
        'PMAXLabel
        '
        PMAXLabel.AutoSize = True
        PMAXLabel.Location = New System.Drawing.Point(14, 215)
        PMAXLabel.Name = "PMAXLabel"
        PMAXLabel.Size = New System.Drawing.Size(33, 13)
        PMAXLabel.TabIndex = 67
        PMAXLabel.Text = "MAX:"
        '
        'PMINLabel
        '
        PMINLabel.AutoSize = True
        PMINLabel.Location = New System.Drawing.Point(14, 241)
        PMINLabel.Name = "PMINLabel"
        PMINLabel.Size = New System.Drawing.Size(30, 13)
        PMINLabel.TabIndex = 68
        PMINLabel.Text = "MIN:"
        '
        'GENERADORESBindingSource
        '
        Me.GENERADORESBindingSource.DataMember = "GENERADORES"
        Me.GENERADORESBindingSource.DataSource = Me.RedelectricaDataSet
        '
        'RedelectricaDataSet
        '
        Me.RedelectricaDataSet.DataSetName = "redelectricaDataSet"
        Me.RedelectricaDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'NUDOSBindingSource
        '
        Me.NUDOSBindingSource.DataMember = "NUDOS"
        Me.NUDOSBindingSource.DataSource = Me.RedelectricaDataSet
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(197, 106)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 13)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "p.u"
        '
        'IDGENERADORTextBox
        '
        Me.IDGENERADORTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GENERADORESBindingSource, "IDGENERADOR", True))
        Me.IDGENERADORTextBox.Location = New System.Drawing.Point(134, 37)
        Me.IDGENERADORTextBox.Name = "IDGENERADORTextBox"
        Me.IDGENERADORTextBox.Size = New System.Drawing.Size(121, 20)
        Me.IDGENERADORTextBox.TabIndex = 0
        '
        'PgTextBox
        '
        Me.PgTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GENERADORESBindingSource, "Pg", True))
        Me.PgTextBox.Decimales = 6
        Me.PgTextBox.formatoDecimal = "0.0000"
        Me.PgTextBox.Location = New System.Drawing.Point(63, 178)
        Me.PgTextBox.Name = "PgTextBox"
        Me.PgTextBox.Size = New System.Drawing.Size(57, 20)
        Me.PgTextBox.TabIndex = 5
        '
        'QgTextBox
        '
        Me.QgTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GENERADORESBindingSource, "Qg", True))
        Me.QgTextBox.Decimales = 6
        Me.QgTextBox.formatoDecimal = "0.0000"
        Me.QgTextBox.Location = New System.Drawing.Point(143, 178)
        Me.QgTextBox.Name = "QgTextBox"
        Me.QgTextBox.Size = New System.Drawing.Size(57, 20)
        Me.QgTextBox.TabIndex = 8
        '
        'VregulCheckBox
        '
        Me.VregulCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.GENERADORESBindingSource, "Vregul", True))
        Me.VregulCheckBox.Location = New System.Drawing.Point(17, 95)
        Me.VregulCheckBox.Name = "VregulCheckBox"
        Me.VregulCheckBox.Size = New System.Drawing.Size(113, 37)
        Me.VregulCheckBox.TabIndex = 2
        Me.VregulCheckBox.Text = "Control de Tensión"
        '
        'VprogTextBox
        '
        Me.VprogTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GENERADORESBindingSource, "Vprog", True))
        Me.VprogTextBox.Decimales = 6
        Me.VprogTextBox.formatoDecimal = "0.0000"
        Me.VprogTextBox.Location = New System.Drawing.Point(134, 103)
        Me.VprogTextBox.Name = "VprogTextBox"
        Me.VprogTextBox.Size = New System.Drawing.Size(57, 20)
        Me.VprogTextBox.TabIndex = 3
        '
        'PMAXTextBox
        '
        Me.PMAXTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GENERADORESBindingSource, "PMAX", True))
        Me.PMAXTextBox.Decimales = 6
        Me.PMAXTextBox.formatoDecimal = "0.0000"
        Me.PMAXTextBox.Location = New System.Drawing.Point(63, 208)
        Me.PMAXTextBox.Name = "PMAXTextBox"
        Me.PMAXTextBox.Size = New System.Drawing.Size(57, 20)
        Me.PMAXTextBox.TabIndex = 6
        '
        'PMINTextBox
        '
        Me.PMINTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GENERADORESBindingSource, "PMIN", True))
        Me.PMINTextBox.Decimales = 6
        Me.PMINTextBox.formatoDecimal = "0.0000"
        Me.PMINTextBox.Location = New System.Drawing.Point(63, 234)
        Me.PMINTextBox.Name = "PMINTextBox"
        Me.PMINTextBox.Size = New System.Drawing.Size(57, 20)
        Me.PMINTextBox.TabIndex = 7
        '
        'QMAXTextBox
        '
        Me.QMAXTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GENERADORESBindingSource, "QMAX", True))
        Me.QMAXTextBox.Decimales = 6
        Me.QMAXTextBox.formatoDecimal = "0.0000"
        Me.QMAXTextBox.Location = New System.Drawing.Point(143, 208)
        Me.QMAXTextBox.Name = "QMAXTextBox"
        Me.QMAXTextBox.Size = New System.Drawing.Size(57, 20)
        Me.QMAXTextBox.TabIndex = 9
        '
        'QMINTextBox
        '
        Me.QMINTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GENERADORESBindingSource, "QMIN", True))
        Me.QMINTextBox.Decimales = 6
        Me.QMINTextBox.formatoDecimal = "0.0000"
        Me.QMINTextBox.Location = New System.Drawing.Point(143, 234)
        Me.QMINTextBox.Name = "QMINTextBox"
        Me.QMINTextBox.Size = New System.Drawing.Size(57, 20)
        Me.QMINTextBox.TabIndex = 10
        '
        'CONEXIONCheckBox
        '
        Me.CONEXIONCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.GENERADORESBindingSource, "CONEXION", True))
        Me.CONEXIONCheckBox.Location = New System.Drawing.Point(15, 135)
        Me.CONEXIONCheckBox.Name = "CONEXIONCheckBox"
        Me.CONEXIONCheckBox.Size = New System.Drawing.Size(121, 24)
        Me.CONEXIONCheckBox.TabIndex = 4
        Me.CONEXIONCheckBox.Text = "Conectado"
        '
        'GENERADORESTableAdapter
        '
        Me.GENERADORESTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.CARGASCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.CARGASTableAdapter = Nothing
        Me.TableAdapterManager.GENERADORESCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.GENERADORESTableAdapter = Me.GENERADORESTableAdapter
        Me.TableAdapterManager.LINEASCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.LINEASTableAdapter = Nothing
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
        'GENERADORESBindingNavigator
        '
        Me.GENERADORESBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.GENERADORESBindingNavigator.BindingSource = Me.GENERADORESBindingSource
        Me.GENERADORESBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.GENERADORESBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.GENERADORESBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.GENERADORESBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.GENERADORESBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.GENERADORESBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.GENERADORESBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.GENERADORESBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.GENERADORESBindingNavigator.Name = "GENERADORESBindingNavigator"
        Me.GENERADORESBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.GENERADORESBindingNavigator.Size = New System.Drawing.Size(425, 25)
        Me.GENERADORESBindingNavigator.TabIndex = 72
        Me.GENERADORESBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(ComponentResourceManager.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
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
        Me.BindingNavigatorDeleteItem.Image = CType(ComponentResourceManager.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Eliminar"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(ComponentResourceManager.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Mover primero"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(ComponentResourceManager.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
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
        Me.BindingNavigatorMoveNextItem.Image = CType(ComponentResourceManager.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Mover siguiente"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(ComponentResourceManager.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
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
        'NUDOSGENERADORESBindingSource
        '
        Me.NUDOSGENERADORESBindingSource.DataMember = "NUDOSGENERADORES"
        Me.NUDOSGENERADORESBindingSource.DataSource = Me.NUDOSBindingSource
        '
        'IDNUDOTextBox
        '
        Me.IDNUDOTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.GENERADORESBindingSource, "IDNUDO", True))
        Me.IDNUDOTextBox.Enabled = False
        Me.IDNUDOTextBox.Location = New System.Drawing.Point(134, 63)
        Me.IDNUDOTextBox.Name = "IDNUDOTextBox"
        Me.IDNUDOTextBox.Size = New System.Drawing.Size(121, 20)
        Me.IDNUDOTextBox.TabIndex = 1
        '
        'frmGENERADORES
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(425, 278)
        Me.Controls.Add(Me.IDNUDOTextBox)
        Me.Controls.Add(Me.GENERADORESBindingNavigator)
        Me.Controls.Add(IDNUDOLabel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(IDGENERADORLabel)
        Me.Controls.Add(Me.IDGENERADORTextBox)
        Me.Controls.Add(PgLabel)
        Me.Controls.Add(Me.PgTextBox)
        Me.Controls.Add(QgLabel)
        Me.Controls.Add(Me.QgTextBox)
        Me.Controls.Add(Me.VregulCheckBox)
        Me.Controls.Add(Me.VprogTextBox)
        Me.Controls.Add(PMAXLabel)
        Me.Controls.Add(Me.PMAXTextBox)
        Me.Controls.Add(PMINLabel)
        Me.Controls.Add(Me.PMINTextBox)
        Me.Controls.Add(Me.QMAXTextBox)
        Me.Controls.Add(Me.QMINTextBox)
        Me.Controls.Add(Me.CONEXIONCheckBox)
        Me.Name = "frmGENERADORES"
        Me.Text = "GENERADORES"
        Me.Controls.SetChildIndex(Me.CONEXIONCheckBox, 0)
        Me.Controls.SetChildIndex(Me.QMINTextBox, 0)
        Me.Controls.SetChildIndex(Me.QMAXTextBox, 0)
        Me.Controls.SetChildIndex(Me.PMINTextBox, 0)
        Me.Controls.SetChildIndex(PMINLabel, 0)
        Me.Controls.SetChildIndex(Me.PMAXTextBox, 0)
        Me.Controls.SetChildIndex(PMAXLabel, 0)
        Me.Controls.SetChildIndex(Me.VprogTextBox, 0)
        Me.Controls.SetChildIndex(Me.VregulCheckBox, 0)
        Me.Controls.SetChildIndex(Me.QgTextBox, 0)
        Me.Controls.SetChildIndex(QgLabel, 0)
        Me.Controls.SetChildIndex(Me.PgTextBox, 0)
        Me.Controls.SetChildIndex(PgLabel, 0)
        Me.Controls.SetChildIndex(Me.IDGENERADORTextBox, 0)
        Me.Controls.SetChildIndex(IDGENERADORLabel, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(IDNUDOLabel1, 0)
        Me.Controls.SetChildIndex(Me.GENERADORESBindingNavigator, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.btnBorrar, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.IDNUDOTextBox, 0)
        CType(Me.GENERADORESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RedelectricaDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDOSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GENERADORESBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GENERADORESBindingNavigator.ResumeLayout(False)
        Me.GENERADORESBindingNavigator.PerformLayout()
        CType(Me.NUDOSGENERADORESBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents IDGENERADORTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PgTextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents QgTextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents VregulCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents VprogTextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents PMAXTextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents PMINTextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents QMAXTextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents QMINTextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents CONEXIONCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents RedelectricaDataSet As AnalisisFlujoCargas.redelectricaDataSet
    Friend WithEvents GENERADORESBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GENERADORESTableAdapter As AnalisisFlujoCargas.redelectricaDataSetTableAdapters.GENERADORESTableAdapter
    Friend WithEvents TableAdapterManager As AnalisisFlujoCargas.redelectricaDataSetTableAdapters.TableAdapterManager
    Friend WithEvents GENERADORESBindingNavigator As System.Windows.Forms.BindingNavigator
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
    Friend WithEvents NUDOSTableAdapter As AnalisisFlujoCargas.redelectricaDataSetTableAdapters.NUDOSTableAdapter
    Friend WithEvents NUDOSBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents NUDOSGENERADORESBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents IDNUDOTextBox As System.Windows.Forms.TextBox
End Class
