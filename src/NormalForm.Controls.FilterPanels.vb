Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Declares the controls behind several filter-setting panels of NormalForm, a form derived
    ''' from ProcItemForm.ProcItemForm. The fields are grouped by name prefix (Shading_, Custom_,
    ''' Calc_, MultiImg_, Binary_, ColorGray_, Extract_, Even_). From Custom_ onward, each group's
    ''' fields follow a GroupPanel field. Every field is Friend WithEvents, so handlers in other
    ''' parts of this partial class can bind through Handles clauses. Assigning a new instance to
    ''' one of these fields moves those bindings to the new control.
    ''' </summary>
    Friend WithEvents Shading_cbMethod As FZ_CustomControl.ComboBoxEx
    Friend WithEvents Shading_lblMethod As FZ_CustomControl.LabelEx
    Friend WithEvents Shading_cbBright As FZ_CustomControl.ComboBoxEx
    Friend WithEvents Shading_lblBright As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' The Shading_ offset and gain settings use SliderSet controls, while the Custom_ count and
    ''' divisor use ValueSetControl fields.
    ''' </summary>
    Friend WithEvents Shading_ssOffset As FZ_CustomControl.SliderSet
    Friend WithEvents Shading_ssGain As FZ_CustomControl.SliderSet
    Friend WithEvents Shading_lblSize As FZ_CustomControl.LabelEx
    Friend WithEvents Shading_lblFilter As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' grpCustom begins a pattern that repeats for each later prefix: the GroupPanel field comes
    ''' first, then the controls carrying its prefix.
    ''' </summary>
    Friend WithEvents grpCustom As FZ_CustomControl.GroupPanel
    Friend WithEvents Custom_vsCount As FZ_CustomControl.ValueSetControl
    Friend WithEvents Custom_lblFilter As FZ_CustomControl.LabelEx
    Friend WithEvents Custom_lblCount As FZ_CustomControl.LabelEx
    Friend WithEvents Custom_ssOffset As FZ_CustomControl.SliderSet
    Friend WithEvents Custom_vsDiv As FZ_CustomControl.ValueSetControl
    Friend WithEvents Custom_lblDiv As FZ_CustomControl.LabelEx
    Friend WithEvents Custom_lblSize As FZ_CustomControl.LabelEx
    Friend WithEvents Custom_ssFilterSize As FZ_CustomControl.SliderSet
    Friend WithEvents Custom_cbMinus As FZ_CustomControl.ComboBoxEx
    Friend WithEvents Custom_lblMinus As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' Cusom_btnCoef keeps the prefix spelled Cusom_, unlike its Custom_ neighbours, so Handles
    ''' clauses and other references must use this exact name.
    ''' </summary>
    Friend WithEvents Cusom_btnCoef As FZ_CustomControl.ImageButton
    Friend WithEvents Custom_lblCoef As FZ_CustomControl.LabelEx
    Friend WithEvents grpCalc As FZ_CustomControl.GroupPanel
    Friend WithEvents Calc_cbMode As FZ_CustomControl.ComboBoxEx
    Friend WithEvents Calc_cbKind As FZ_CustomControl.ComboBoxEx
    Friend WithEvents Calc_lblMode As FZ_CustomControl.LabelEx
    Friend WithEvents Calc_lblKind As FZ_CustomControl.LabelEx
    Friend WithEvents Calc_lblRegion As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' Calc_lsRegion and ColorGray_lsV are the only LimitSlider fields; the other sliders here are
    ''' SliderSet.
    ''' </summary>
    Friend WithEvents Calc_lsRegion As FZ_CustomControl.LimitSlider
    Friend WithEvents Calc_vsValue As FZ_CustomControl.ValueSetControl
    Friend WithEvents Calc_lblValue As FZ_CustomControl.LabelEx
    Friend WithEvents grpMultiImg As FZ_CustomControl.GroupPanel
    Friend WithEvents MultiImg_cbMode As FZ_CustomControl.ComboBoxEx
    Friend WithEvents MultiImg_cbKind As FZ_CustomControl.ComboBoxEx
    Friend WithEvents MultiImg_lblMode As FZ_CustomControl.LabelEx
    Friend WithEvents MultiImg_lblKind As FZ_CustomControl.LabelEx
    Friend WithEvents grpBinary As FZ_CustomControl.GroupPanel
    ''' <summary>
    ''' Binary_binLevel is a GrayExtractControl, whereas Extract_ceColor further down is a
    ''' ColorExtractControl.
    ''' </summary>
    Friend WithEvents Binary_binLevel As FZ_CustomControl.GrayExtractControl
    Friend WithEvents Binary_cbInvert As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpColorGray As FZ_CustomControl.GroupPanel
    Friend WithEvents ColorGray_cbMode As FZ_CustomControl.ComboBoxEx
    Friend WithEvents ColorGray_lblMode As FZ_CustomControl.LabelEx
    Friend WithEvents ColorGray_cbKind As FZ_CustomControl.ComboBoxEx
    Friend WithEvents ColorGray_lblKind As FZ_CustomControl.LabelEx
    Friend WithEvents ColorGray_ssBlue As FZ_CustomControl.SliderSet
    Friend WithEvents ColorGray_ssGreen As FZ_CustomControl.SliderSet
    Friend WithEvents ColorGray_ssRed As FZ_CustomControl.SliderSet
    ''' <summary>
    ''' ColorGray_pic is the only System.Windows.Forms control declared here; every other field uses
    ''' a type from FZ_CustomControl.
    ''' </summary>
    Friend WithEvents ColorGray_pic As System.Windows.Forms.PictureBox
    Friend WithEvents ColorGray_ssHstd As FZ_CustomControl.SliderSet
    Friend WithEvents ColorGray_ssHRange As FZ_CustomControl.SliderSet
    Friend WithEvents ColorGray_lblV As FZ_CustomControl.LabelEx
    Friend WithEvents ColorGray_lsV As FZ_CustomControl.LimitSlider
    Friend WithEvents grpExtract As FZ_CustomControl.GroupPanel
    Friend WithEvents Extract_cbMulti As FZ_CustomControl.CheckBoxEx
    ''' <summary>
    ''' Extract_picColor is declared as a GroupPanel, not a picture control, so code using it sees
    ''' only GroupPanel members.
    ''' </summary>
    Friend WithEvents Extract_picColor As FZ_CustomControl.GroupPanel
    Friend WithEvents Extract_cbEnable As FZ_CustomControl.CheckBoxEx
    Friend WithEvents Extract_btnClear As FZ_CustomControl.ImageButton
    Friend WithEvents Extract_cbBack As FZ_CustomControl.ComboBoxEx
    Friend WithEvents Extract_cbOrNot As FZ_CustomControl.CheckBoxEx
    Friend WithEvents Extract_lblBack As FZ_CustomControl.LabelEx
    Friend WithEvents Extract_cbFill As FZ_CustomControl.ComboBoxEx
    Friend WithEvents Extract_lblFill As FZ_CustomControl.LabelEx
    Friend WithEvents Extract_cbInvert As FZ_CustomControl.CheckBoxEx
    Friend WithEvents Extract_cbAuto As FZ_CustomControl.CheckBoxEx
    Friend WithEvents Extract_ceColor As FZ_CustomControl.ColorExtractControl
    Friend WithEvents Extract_cbRegion As FZ_CustomControl.ComboBoxEx
    Friend WithEvents Extract_cbOutput As FZ_CustomControl.ComboBoxEx
    Friend WithEvents Extract_lblOutput As FZ_CustomControl.LabelEx
    Friend WithEvents Extract_cbImageKind As FZ_CustomControl.ComboBoxEx
    ''' <summary>
    ''' Extract_ImageKind is a LabelEx paired with Extract_cbImageKind, even though its name lacks
    ''' the lbl part used by the other labels.
    ''' </summary>
    Friend WithEvents Extract_ImageKind As FZ_CustomControl.LabelEx
    Friend WithEvents grpEven As FZ_CustomControl.GroupPanel
    ''' <summary>
    ''' The Even_ group holds ImagePanel controls in numbered pairs, Color1/Color2 and Dir1/Dir2.
    ''' </summary>
    Friend WithEvents Even_picColor2 As FZ_CustomControl.ImagePanel
    Friend WithEvents Even_picColor1 As FZ_CustomControl.ImagePanel
    Friend WithEvents Even_picDir2 As FZ_CustomControl.ImagePanel
    Friend WithEvents Even_picDir1 As FZ_CustomControl.ImagePanel
    ''' <summary>
    ''' Even_lvlEvenMode is a LabelEx despite its lvl prefix, and Even_cmbMode uses cmb where the
    ''' other groups use cb for combo boxes.
    ''' </summary>
    Friend WithEvents Even_lvlEvenMode As FZ_CustomControl.LabelEx
    Friend WithEvents Even_cmbMode As FZ_CustomControl.ComboBoxEx
#End Region

End Class
