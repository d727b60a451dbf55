<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNUDOS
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
        Me.components = New System.ComponentModel.Container
        Dim Label8 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNUDOS))
        Dim TENSIONNOMINALLabel As System.Windows.Forms.Label
        Dim TENSIONARGUMENTOLabel As System.Windows.Forms.Label
        Dim TENSIONMODULOLabel As System.Windows.Forms.Label
        Dim IDNUDOLabel As System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.tensionKVTextBox1 = New System.Windows.Forms.TextBox
        Me.NUDOSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RedelectricaDataSet = New AnalisisFlujoCargas.redelectricaDataSet
        Me.TIPONUDOTextBox = New System.Windows.Forms.TextBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TENSIONNOMINALTextBox = New AnalisisFlujoCargas.NumericTextBox
        Me.TENSIONARGUMENTOTextBox = New AnalisisFlujoCargas.NumericTextBox
        Me.TENSIONMODULOTextBox = New AnalisisFlujoCargas.NumericTextBox
        Me.IDNUDOTextBox = New System.Windows.Forms.TextBox
        Me.NUDOSTableAdapter = New AnalisisFlujoCargas.redelectricaDataSetTableAdapters.NUDOSTableAdapter
        Me.BindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.NUDOSCOORDENADASBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TableAdapterManager = New AnalisisFlujoCargas.redelectricaDataSetTableAdapters.TableAdapterManager
        Me.lblTipo = New System.Windows.Forms.Label
        Me.txtTipo = New System.Windows.Forms.TextBox
        Label8 = New System.Windows.Forms.Label
        TENSIONNOMINALLabel = New System.Windows.Forms.Label
        TENSIONARGUMENTOLabel = New System.Windows.Forms.Label
        TENSIONMODULOLabel = New System.Windows.Forms.Label
        IDNUDOLabel = New System.Windows.Forms.Label
        CType(Me.NUDOSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RedelectricaDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator.SuspendLayout()
        CType(Me.NUDOSCOORDENADASBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(306, 190)
        '
        'btnBorrar
        '
        Me.btnBorrar.Location = New System.Drawing.Point(306, 161)
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(306, 133)
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Location = New System.Drawing.Point(15, 136)
        Label8.Name = "Label5"
        Label8.Size = New System.Drawing.Size(57, 13)
        Label8.TabIndex = 66
        Label8.Text = "MODULO:"
        '
        'TENSIONNOMINALLabel
        '
        TENSIONNOMINALLabel.AutoSize = True
        TENSIONNOMINALLabel.Location = New System.Drawing.Point(15, 108)
        TENSIONNOMINALLabel.Name = "TENSIONNOMINALLabel"
        TENSIONNOMINALLabel.Size = New System.Drawing.Size(59, 13)
        TENSIONNOMINALLabel.TabIndex = 55
        TENSIONNOMINALLabel.Text = "NOMINAL:"
        '
        'TENSIONARGUMENTOLabel
        '
        TENSIONARGUMENTOLabel.AutoSize = True
        TENSIONARGUMENTOLabel.Location = New System.Drawing.Point(15, 188)
        TENSIONARGUMENTOLabel.Name = "TENSIONARGUMENTOLabel"
        TENSIONARGUMENTOLabel.Size = New System.Drawing.Size(80, 13)
        TENSIONARGUMENTOLabel.TabIndex = 61
        TENSIONARGUMENTOLabel.Text = "ARGUMENTO:"
        '
        'TENSIONMODULOLabel
        '
        TENSIONMODULOLabel.AutoSize = True
        TENSIONMODULOLabel.Location = New System.Drawing.Point(15, 162)
        TENSIONMODULOLabel.Name = "TENSIONMODULOLabel"
        TENSIONMODULOLabel.Size = New System.Drawing.Size(57, 13)
        TENSIONMODULOLabel.TabIndex = 59
        TENSIONMODULOLabel.Text = "MODULO:"
        '
        'IDNUDOLabel
        '
        IDNUDOLabel.AutoSize = True
        IDNUDOLabel.Location = New System.Drawing.Point(16, 51)
        IDNUDOLabel.Name = "IDNUDOLabel"
        IDNUDOLabel.Size = New System.Drawing.Size(53, 13)
        IDNUDOLabel.TabIndex = 51
        IDNUDOLabel.Text = "IDNUDO:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(181, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 13)
        Me.Label4.TabIndex = 65
        Me.Label4.Text = "kV"
        '
        'tensionKVTextBox1
        '
        Me.tensionKVTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.NUDOSBindingSource, "TENSIONKV", True))
        Me.tensionKVTextBox1.Enabled = False
        Me.tensionKVTextBox1.Location = New System.Drawing.Point(99, 131)
        Me.tensionKVTextBox1.Name = "tensionKVTextBox1"
        Me.tensionKVTextBox1.Size = New System.Drawing.Size(72, 20)
        Me.tensionKVTextBox1.TabIndex = 57
        '
        'NUDOSBindingSource
        '
        Me.NUDOSBindingSource.DataMember = "NUDOS"
        Me.NUDOSBindingSource.DataSource = Me.RedelectricaDataSet
        '
        'RedelectricaDataSet
        '
        Me.RedelectricaDataSet.DataSetName = "redelectricaDataSet"
        Me.RedelectricaDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TIPONUDOTextBox
        '
        Me.TIPONUDOTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.NUDOSBindingSource, "TIPONUDO", True))
        Me.TIPONUDOTextBox.Enabled = False
        Me.TIPONUDOTextBox.Location = New System.Drawing.Point(182, 73)
        Me.TIPONUDOTextBox.Name = "TIPONUDOTextBox"
        Me.TIPONUDOTextBox.Size = New System.Drawing.Size(19, 20)
        Me.TIPONUDOTextBox.TabIndex = 54
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(19, 76)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(82, 17)
        Me.CheckBox1.TabIndex = 53
        Me.CheckBox1.TabStop = False
        Me.CheckBox1.Text = "Nudo Slack"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(181, 162)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 13)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "p.u"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(181, 185)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 13)
        Me.Label2.TabIndex = 63
        Me.Label2.Text = "º"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(181, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 13)
        Me.Label1.TabIndex = 62
        Me.Label1.Text = "kV"
        '
        'TENSIONNOMINALTextBox
        '
        Me.TENSIONNOMINALTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.NUDOSBindingSource, "TENSIONNOMINAL", True))
        Me.TENSIONNOMINALTextBox.Decimales = 6
        Me.TENSIONNOMINALTextBox.formatoDecimal = "0.0000"
        Me.TENSIONNOMINALTextBox.Location = New System.Drawing.Point(99, 105)
        Me.TENSIONNOMINALTextBox.Name = "TENSIONNOMINALTextBox"
        Me.TENSIONNOMINALTextBox.Size = New System.Drawing.Size(72, 20)
        Me.TENSIONNOMINALTextBox.TabIndex = 56
        '
        'TENSIONARGUMENTOTextBox
        '
        Me.TENSIONARGUMENTOTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.NUDOSBindingSource, "TENSIONARGUMENTO", True))
        Me.TENSIONARGUMENTOTextBox.Decimales = 6
        Me.TENSIONARGUMENTOTextBox.formatoDecimal = "0.0000"
        Me.TENSIONARGUMENTOTextBox.Location = New System.Drawing.Point(99, 185)
        Me.TENSIONARGUMENTOTextBox.Name = "TENSIONARGUMENTOTextBox"
        Me.TENSIONARGUMENTOTextBox.Size = New System.Drawing.Size(72, 20)
        Me.TENSIONARGUMENTOTextBox.TabIndex = 60
        '
        'TENSIONMODULOTextBox
        '
        Me.TENSIONMODULOTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.NUDOSBindingSource, "TENSIONMODULO", True))
        Me.TENSIONMODULOTextBox.Decimales = 6
        Me.TENSIONMODULOTextBox.formatoDecimal = "0.0000"
        Me.TENSIONMODULOTextBox.Location = New System.Drawing.Point(99, 159)
        Me.TENSIONMODULOTextBox.Name = "TENSIONMODULOTextBox"
        Me.TENSIONMODULOTextBox.Size = New System.Drawing.Size(72, 20)
        Me.TENSIONMODULOTextBox.TabIndex = 58
        '
        'IDNUDOTextBox
        '
        Me.IDNUDOTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.NUDOSBindingSource, "IDNUDO", True))
        Me.IDNUDOTextBox.Location = New System.Drawing.Point(99, 48)
        Me.IDNUDOTextBox.Name = "IDNUDOTextBox"
        Me.IDNUDOTextBox.Size = New System.Drawing.Size(121, 20)
        Me.IDNUDOTextBox.TabIndex = 52
        '
        'NUDOSTableAdapter
        '
        Me.NUDOSTableAdapter.ClearBeforeFill = True
        '
        'BindingNavigator
        '
        Me.BindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.BindingNavigator.BindingSource = Me.NUDOSBindingSource
        Me.BindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.BindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.BindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator.Name = "BindingNavigator"
        Me.BindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator.Size = New System.Drawing.Size(402, 25)
        Me.BindingNavigator.TabIndex = 67
        Me.BindingNavigator.Text = "BindingNavigator1"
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
        'NUDOSCOORDENADASBindingSource
        '
        Me.NUDOSCOORDENADASBindingSource.DataMember = "Rel_278DBE80_4A5D_4BC1"
        Me.NUDOSCOORDENADASBindingSource.DataSource = Me.NUDOSBindingSource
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
        Me.TableAdapterManager.NUDOSTableAdapter = Me.NUDOSTableAdapter
        Me.TableAdapterManager.PARAMETROSFCTableAdapter = Nothing
        Me.TableAdapterManager.SHUNTSCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.SHUNTSTableAdapter = Nothing
        Me.TableAdapterManager.TIPONUDOTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORMADORESCOORDENADASTableAdapter = Nothing
        Me.TableAdapterManager.TRANSFORMADORESTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = AnalisisFlujoCargas.redelectricaDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'lblTipo
        '
        Me.lblTipo.AutoSize = True
        Me.lblTipo.Location = New System.Drawing.Point(233, 73)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(0, 13)
        Me.lblTipo.TabIndex = 69
        '
        'txtTipo
        '
        Me.txtTipo.Enabled = False
        Me.txtTipo.Location = New System.Drawing.Point(223, 73)
        Me.txtTipo.Name = "txtTipo"
        Me.txtTipo.Size = New System.Drawing.Size(100, 20)
        Me.txtTipo.TabIndex = 70
        '
        'frmNUDOS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(402, 224)
        Me.Controls.Add(Me.BindingNavigator)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tensionKVTextBox1)
        Me.Controls.Add(Me.TIPONUDOTextBox)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.txtTipo)
        Me.Controls.Add(Me.lblTipo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(TENSIONNOMINALLabel)
        Me.Controls.Add(Me.TENSIONNOMINALTextBox)
        Me.Controls.Add(TENSIONARGUMENTOLabel)
        Me.Controls.Add(Me.TENSIONARGUMENTOTextBox)
        Me.Controls.Add(TENSIONMODULOLabel)
        Me.Controls.Add(Me.TENSIONMODULOTextBox)
        Me.Controls.Add(IDNUDOLabel)
        Me.Controls.Add(Me.IDNUDOTextBox)
        Me.Name = "frmNUDOS"
        Me.Text = "NUDOS"
        Me.Controls.SetChildIndex(Me.IDNUDOTextBox, 0)
        Me.Controls.SetChildIndex(IDNUDOLabel, 0)
        Me.Controls.SetChildIndex(Me.TENSIONMODULOTextBox, 0)
        Me.Controls.SetChildIndex(TENSIONMODULOLabel, 0)
        Me.Controls.SetChildIndex(Me.TENSIONARGUMENTOTextBox, 0)
        Me.Controls.SetChildIndex(TENSIONARGUMENTOLabel, 0)
        Me.Controls.SetChildIndex(Me.TENSIONNOMINALTextBox, 0)
        Me.Controls.SetChildIndex(TENSIONNOMINALLabel, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.lblTipo, 0)
        Me.Controls.SetChildIndex(Me.txtTipo, 0)
        Me.Controls.SetChildIndex(Me.CheckBox1, 0)
        Me.Controls.SetChildIndex(Me.TIPONUDOTextBox, 0)
        Me.Controls.SetChildIndex(Me.tensionKVTextBox1, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Label8, 0)
        Me.Controls.SetChildIndex(Me.BindingNavigator, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.btnBorrar, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        CType(Me.NUDOSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RedelectricaDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator.ResumeLayout(False)
        Me.BindingNavigator.PerformLayout()
        CType(Me.NUDOSCOORDENADASBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tensionKVTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TIPONUDOTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TENSIONNOMINALTextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents TENSIONARGUMENTOTextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents TENSIONMODULOTextBox As AnalisisFlujoCargas.NumericTextBox
    Friend WithEvents IDNUDOTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RedelectricaDataSet As AnalisisFlujoCargas.redelectricaDataSet
    Friend WithEvents NUDOSBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents NUDOSTableAdapter As AnalisisFlujoCargas.redelectricaDataSetTableAdapters.NUDOSTableAdapter
    Friend WithEvents BindingNavigator As System.Windows.Forms.BindingNavigator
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
    Friend WithEvents NUDOSCOORDENADASBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TableAdapterManager As AnalisisFlujoCargas.redelectricaDataSetTableAdapters.TableAdapterManager
    Friend WithEvents lblTipo As System.Windows.Forms.Label
    Friend WithEvents txtTipo As System.Windows.Forms.TextBox
End Class
