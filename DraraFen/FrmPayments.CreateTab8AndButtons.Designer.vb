Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    'WARNING: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.txtCreditorFees137 = New System.Windows.Forms.TextBox()
        Me.txtRebate137 = New System.Windows.Forms.TextBox()
        Me.txtPayment137 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince137 = New System.Windows.Forms.Label()
        Me.chkChangeRate137 = New System.Windows.Forms.CheckBox()
        Me.txtAPR137 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin137 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees136 = New System.Windows.Forms.TextBox()
        Me.txtDate136 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts136 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees136 = New System.Windows.Forms.TextBox()
        Me.txtRebate136 = New System.Windows.Forms.TextBox()
        Me.txtPayment136 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince136 = New System.Windows.Forms.Label()
        Me.chkChangeRate136 = New System.Windows.Forms.CheckBox()
        Me.txtAPR136 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin136 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees135 = New System.Windows.Forms.TextBox()
        Me.txtDate135 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts135 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees135 = New System.Windows.Forms.TextBox()
        Me.txtRebate135 = New System.Windows.Forms.TextBox()
        Me.txtPayment135 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince135 = New System.Windows.Forms.Label()
        Me.chkChangeRate135 = New System.Windows.Forms.CheckBox()
        Me.txtAPR135 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin135 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees134 = New System.Windows.Forms.TextBox()
        Me.txtDate134 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts134 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees134 = New System.Windows.Forms.TextBox()
        Me.txtRebate134 = New System.Windows.Forms.TextBox()
        Me.txtPayment134 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince134 = New System.Windows.Forms.Label()
        Me.chkChangeRate134 = New System.Windows.Forms.CheckBox()
        Me.txtAPR134 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin134 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees133 = New System.Windows.Forms.TextBox()
        Me.txtDate133 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts133 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees133 = New System.Windows.Forms.TextBox()
        Me.txtRebate133 = New System.Windows.Forms.TextBox()
        Me.txtPayment133 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince133 = New System.Windows.Forms.Label()
        Me.chkChangeRate133 = New System.Windows.Forms.CheckBox()
        Me.txtAPR133 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin133 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees132 = New System.Windows.Forms.TextBox()
        Me.txtDate132 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts132 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees132 = New System.Windows.Forms.TextBox()
        Me.txtRebate132 = New System.Windows.Forms.TextBox()
        Me.txtPayment132 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince132 = New System.Windows.Forms.Label()
        Me.chkChangeRate132 = New System.Windows.Forms.CheckBox()
        Me.txtAPR132 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin132 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees131 = New System.Windows.Forms.TextBox()
        Me.txtDate131 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts131 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees131 = New System.Windows.Forms.TextBox()
        Me.txtRebate131 = New System.Windows.Forms.TextBox()
        Me.txtPayment131 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince131 = New System.Windows.Forms.Label()
        Me.chkChangeRate131 = New System.Windows.Forms.CheckBox()
        Me.txtAPR131 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin131 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.lblOwedCourtCosts7 = New System.Windows.Forms.Label()
        Me.lblOwedCreditorFees7 = New System.Windows.Forms.Label()
        Me.chkDelete123 = New System.Windows.Forms.CheckBox()
        Me.lblOwedRecoveryFees7 = New System.Windows.Forms.Label()
        Me.chkDelete124 = New System.Windows.Forms.CheckBox()
        Me.chkDelete125 = New System.Windows.Forms.CheckBox()
        Me.chkDelete126 = New System.Windows.Forms.CheckBox()
        Me.chkDelete127 = New System.Windows.Forms.CheckBox()
        Me.chkDelete128 = New System.Windows.Forms.CheckBox()
        Me.chkDelete129 = New System.Windows.Forms.CheckBox()
        Me.chkDelete130 = New System.Windows.Forms.CheckBox()
        Me.chkDelete122 = New System.Windows.Forms.CheckBox()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.chkDelete121 = New System.Windows.Forms.CheckBox()
        Me.txtRecoveryFees130 = New System.Windows.Forms.TextBox()
        Me.txtDate130 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts130 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees130 = New System.Windows.Forms.TextBox()
        Me.txtRebate130 = New System.Windows.Forms.TextBox()
        Me.txtPayment130 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince130 = New System.Windows.Forms.Label()
        Me.chkChangeRate130 = New System.Windows.Forms.CheckBox()
        Me.txtAPR130 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin130 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees129 = New System.Windows.Forms.TextBox()
        Me.txtDate129 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts129 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees129 = New System.Windows.Forms.TextBox()
        Me.txtRebate129 = New System.Windows.Forms.TextBox()
        Me.txtPayment129 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince129 = New System.Windows.Forms.Label()
        Me.chkChangeRate129 = New System.Windows.Forms.CheckBox()
        Me.txtAPR129 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin129 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees128 = New System.Windows.Forms.TextBox()
        Me.txtDate128 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts128 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees128 = New System.Windows.Forms.TextBox()
        Me.txtRebate128 = New System.Windows.Forms.TextBox()
        Me.txtPayment128 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince128 = New System.Windows.Forms.Label()
        Me.chkChangeRate128 = New System.Windows.Forms.CheckBox()
        Me.txtAPR128 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin128 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees127 = New System.Windows.Forms.TextBox()
        Me.txtDate127 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts127 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees127 = New System.Windows.Forms.TextBox()
        Me.txtRebate127 = New System.Windows.Forms.TextBox()
        Me.txtPayment127 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince127 = New System.Windows.Forms.Label()
        Me.chkChangeRate127 = New System.Windows.Forms.CheckBox()
        Me.txtAPR127 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin127 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees126 = New System.Windows.Forms.TextBox()
        Me.txtDate126 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts126 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees126 = New System.Windows.Forms.TextBox()
        Me.txtRebate126 = New System.Windows.Forms.TextBox()
        Me.txtPayment126 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince126 = New System.Windows.Forms.Label()
        Me.chkChangeRate126 = New System.Windows.Forms.CheckBox()
        Me.txtAPR126 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin126 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees125 = New System.Windows.Forms.TextBox()
        Me.txtDate125 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts125 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees125 = New System.Windows.Forms.TextBox()
        Me.txtRebate125 = New System.Windows.Forms.TextBox()
        Me.txtPayment125 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince125 = New System.Windows.Forms.Label()
        Me.chkChangeRate125 = New System.Windows.Forms.CheckBox()
        Me.txtAPR125 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin125 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees124 = New System.Windows.Forms.TextBox()
        Me.txtDate124 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts124 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees124 = New System.Windows.Forms.TextBox()
        Me.txtRebate124 = New System.Windows.Forms.TextBox()
        Me.txtPayment124 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince124 = New System.Windows.Forms.Label()
        Me.chkChangeRate124 = New System.Windows.Forms.CheckBox()
        Me.txtAPR124 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin124 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees123 = New System.Windows.Forms.TextBox()
        Me.txtDate123 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts123 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees123 = New System.Windows.Forms.TextBox()
        Me.txtRebate123 = New System.Windows.Forms.TextBox()
        Me.txtPayment123 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince123 = New System.Windows.Forms.Label()
        Me.chkChangeRate123 = New System.Windows.Forms.CheckBox()
        Me.txtAPR123 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin123 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees122 = New System.Windows.Forms.TextBox()
        Me.txtDate122 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts122 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees122 = New System.Windows.Forms.TextBox()
        Me.txtRebate122 = New System.Windows.Forms.TextBox()
        Me.txtPayment122 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince122 = New System.Windows.Forms.Label()
        Me.chkChangeRate122 = New System.Windows.Forms.CheckBox()
        Me.txtAPR122 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin122 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees121 = New System.Windows.Forms.TextBox()
        Me.txtDate121 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts121 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees121 = New System.Windows.Forms.TextBox()
        Me.txtRebate121 = New System.Windows.Forms.TextBox()
        Me.txtPayment121 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince121 = New System.Windows.Forms.Label()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.chkChangeRate121 = New System.Windows.Forms.CheckBox()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.txtAPR121 = New System.Windows.Forms.TextBox()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.lblTotalIntPrin121 = New System.Windows.Forms.Label()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.txtPaidBy160 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy159 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy158 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy157 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy156 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy155 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy154 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy153 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy152 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy151 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy150 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy149 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy148 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy147 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy146 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy145 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy144 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy143 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy142 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy141 = New System.Windows.Forms.TextBox()
        Me.txtAccountType160 = New System.Windows.Forms.TextBox()
        Me.txtAccountType159 = New System.Windows.Forms.TextBox()
        Me.txtAccountType158 = New System.Windows.Forms.TextBox()
        Me.txtAccountType157 = New System.Windows.Forms.TextBox()
        Me.txtAccountType156 = New System.Windows.Forms.TextBox()
        Me.txtAccountType155 = New System.Windows.Forms.TextBox()
        Me.txtAccountType154 = New System.Windows.Forms.TextBox()
        Me.txtAccountType153 = New System.Windows.Forms.TextBox()
        Me.txtAccountType152 = New System.Windows.Forms.TextBox()
        Me.txtAccountType151 = New System.Windows.Forms.TextBox()
        Me.txtAccountType150 = New System.Windows.Forms.TextBox()
        Me.txtAccountType149 = New System.Windows.Forms.TextBox()
        Me.txtAccountType148 = New System.Windows.Forms.TextBox()
        Me.txtAccountType147 = New System.Windows.Forms.TextBox()
        Me.txtAccountType146 = New System.Windows.Forms.TextBox()
        Me.txtAccountType145 = New System.Windows.Forms.TextBox()
        Me.txtAccountType144 = New System.Windows.Forms.TextBox()
        Me.txtAccountType143 = New System.Windows.Forms.TextBox()
        Me.txtAccountType142 = New System.Windows.Forms.TextBox()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.txtAccountType141 = New System.Windows.Forms.TextBox()
        Me.cboDebtorPay160 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay159 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay158 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay157 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay156 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay155 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay154 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay153 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay152 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay151 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay150 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay149 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay148 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay147 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay146 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay145 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay144 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay143 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay142 = New System.Windows.Forms.ComboBox()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.cboDebtorPay141 = New System.Windows.Forms.ComboBox()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.chkDelete160 = New System.Windows.Forms.CheckBox()
        Me.txtRecoveryFees160 = New System.Windows.Forms.TextBox()
        Me.txtDate160 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts160 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees160 = New System.Windows.Forms.TextBox()
        Me.txtRebate160 = New System.Windows.Forms.TextBox()
        Me.txtPayment160 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince160 = New System.Windows.Forms.Label()
        Me.chkChangeRate160 = New System.Windows.Forms.CheckBox()
        Me.txtAPR160 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin160 = New System.Windows.Forms.Label()
        Me.chkDelete159 = New System.Windows.Forms.CheckBox()
        Me.txtRecoveryFees159 = New System.Windows.Forms.TextBox()
        Me.txtDate159 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts159 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees159 = New System.Windows.Forms.TextBox()
        Me.txtRebate159 = New System.Windows.Forms.TextBox()
        Me.txtPayment159 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince159 = New System.Windows.Forms.Label()
        Me.chkChangeRate159 = New System.Windows.Forms.CheckBox()
        Me.txtAPR159 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin159 = New System.Windows.Forms.Label()
        Me.chkDelete153 = New System.Windows.Forms.CheckBox()
        Me.chkDelete154 = New System.Windows.Forms.CheckBox()
        Me.chkDelete155 = New System.Windows.Forms.CheckBox()
        Me.chkDelete156 = New System.Windows.Forms.CheckBox()
        Me.chkDelete157 = New System.Windows.Forms.CheckBox()
        Me.chkDelete158 = New System.Windows.Forms.CheckBox()
        Me.chkDelete152 = New System.Windows.Forms.CheckBox()
        Me.chkDelete151 = New System.Windows.Forms.CheckBox()
        Me.txtRecoveryFees158 = New System.Windows.Forms.TextBox()
        Me.txtDate158 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts158 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees158 = New System.Windows.Forms.TextBox()
        Me.txtRebate158 = New System.Windows.Forms.TextBox()
        Me.txtPayment158 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince158 = New System.Windows.Forms.Label()
        Me.chkChangeRate158 = New System.Windows.Forms.CheckBox()
        Me.txtAPR158 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin158 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees157 = New System.Windows.Forms.TextBox()
        Me.txtDate157 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts157 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees157 = New System.Windows.Forms.TextBox()
        Me.txtRebate157 = New System.Windows.Forms.TextBox()
        Me.txtPayment157 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince157 = New System.Windows.Forms.Label()
        Me.chkChangeRate157 = New System.Windows.Forms.CheckBox()
        Me.txtAPR157 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin157 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees156 = New System.Windows.Forms.TextBox()
        Me.txtDate156 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts156 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees156 = New System.Windows.Forms.TextBox()
        Me.txtRebate156 = New System.Windows.Forms.TextBox()
        Me.txtPayment156 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince156 = New System.Windows.Forms.Label()
        Me.chkChangeRate156 = New System.Windows.Forms.CheckBox()
        Me.txtAPR156 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin156 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees155 = New System.Windows.Forms.TextBox()
        Me.txtDate155 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts155 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees155 = New System.Windows.Forms.TextBox()
        Me.txtRebate155 = New System.Windows.Forms.TextBox()
        Me.txtPayment155 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince155 = New System.Windows.Forms.Label()
        Me.chkChangeRate155 = New System.Windows.Forms.CheckBox()
        Me.txtAPR155 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin155 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees154 = New System.Windows.Forms.TextBox()
        Me.txtDate154 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts154 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees154 = New System.Windows.Forms.TextBox()
        Me.txtRebate154 = New System.Windows.Forms.TextBox()
        Me.txtPayment154 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince154 = New System.Windows.Forms.Label()
        Me.chkChangeRate154 = New System.Windows.Forms.CheckBox()
        Me.txtAPR154 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin154 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees153 = New System.Windows.Forms.TextBox()
        Me.txtDate153 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts153 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees153 = New System.Windows.Forms.TextBox()
        Me.txtRebate153 = New System.Windows.Forms.TextBox()
        Me.txtPayment153 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince153 = New System.Windows.Forms.Label()
        Me.chkChangeRate153 = New System.Windows.Forms.CheckBox()
        Me.txtAPR153 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin153 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees152 = New System.Windows.Forms.TextBox()
        Me.txtDate152 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts152 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees152 = New System.Windows.Forms.TextBox()
        Me.txtRebate152 = New System.Windows.Forms.TextBox()
        Me.txtPayment152 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince152 = New System.Windows.Forms.Label()
        Me.chkChangeRate152 = New System.Windows.Forms.CheckBox()
        Me.txtAPR152 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin152 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees151 = New System.Windows.Forms.TextBox()
        Me.txtDate151 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts151 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees151 = New System.Windows.Forms.TextBox()
        Me.txtRebate151 = New System.Windows.Forms.TextBox()
        Me.txtPayment151 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince151 = New System.Windows.Forms.Label()
        Me.chkChangeRate151 = New System.Windows.Forms.CheckBox()
        Me.txtAPR151 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin151 = New System.Windows.Forms.Label()
        Me.Label235 = New System.Windows.Forms.Label()
        Me.lblOwedCourtCosts8 = New System.Windows.Forms.Label()
        Me.lblOwedCreditorFees8 = New System.Windows.Forms.Label()
        Me.chkDelete143 = New System.Windows.Forms.CheckBox()
        Me.lblOwedRecoveryFees8 = New System.Windows.Forms.Label()
        Me.chkDelete144 = New System.Windows.Forms.CheckBox()
        Me.chkDelete145 = New System.Windows.Forms.CheckBox()
        Me.chkDelete146 = New System.Windows.Forms.CheckBox()
        Me.chkDelete147 = New System.Windows.Forms.CheckBox()
        Me.chkDelete148 = New System.Windows.Forms.CheckBox()
        Me.chkDelete149 = New System.Windows.Forms.CheckBox()
        Me.chkDelete150 = New System.Windows.Forms.CheckBox()
        Me.chkDelete142 = New System.Windows.Forms.CheckBox()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.chkDelete141 = New System.Windows.Forms.CheckBox()
        Me.txtRecoveryFees150 = New System.Windows.Forms.TextBox()
        Me.txtDate150 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts150 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees150 = New System.Windows.Forms.TextBox()
        Me.txtRebate150 = New System.Windows.Forms.TextBox()
        Me.txtPayment150 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince150 = New System.Windows.Forms.Label()
        Me.chkChangeRate150 = New System.Windows.Forms.CheckBox()
        Me.txtAPR150 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin150 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees149 = New System.Windows.Forms.TextBox()
        Me.txtDate149 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts149 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees149 = New System.Windows.Forms.TextBox()
        Me.txtRebate149 = New System.Windows.Forms.TextBox()
        Me.txtPayment149 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince149 = New System.Windows.Forms.Label()
        Me.chkChangeRate149 = New System.Windows.Forms.CheckBox()
        Me.txtAPR149 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin149 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees148 = New System.Windows.Forms.TextBox()
        Me.txtDate148 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts148 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees148 = New System.Windows.Forms.TextBox()
        Me.txtRebate148 = New System.Windows.Forms.TextBox()
        Me.txtPayment148 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince148 = New System.Windows.Forms.Label()
        Me.chkChangeRate148 = New System.Windows.Forms.CheckBox()
        Me.txtAPR148 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin148 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees147 = New System.Windows.Forms.TextBox()
        Me.txtDate147 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts147 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees147 = New System.Windows.Forms.TextBox()
        Me.txtRebate147 = New System.Windows.Forms.TextBox()
        Me.txtPayment147 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince147 = New System.Windows.Forms.Label()
        Me.chkChangeRate147 = New System.Windows.Forms.CheckBox()
        Me.txtAPR147 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin147 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees146 = New System.Windows.Forms.TextBox()
        Me.txtDate146 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts146 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees146 = New System.Windows.Forms.TextBox()
        Me.txtRebate146 = New System.Windows.Forms.TextBox()
        Me.txtPayment146 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince146 = New System.Windows.Forms.Label()
        Me.chkChangeRate146 = New System.Windows.Forms.CheckBox()
        Me.txtAPR146 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin146 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees145 = New System.Windows.Forms.TextBox()
        Me.txtDate145 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts145 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees145 = New System.Windows.Forms.TextBox()
        Me.txtRebate145 = New System.Windows.Forms.TextBox()
        Me.txtPayment145 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince145 = New System.Windows.Forms.Label()
        Me.chkChangeRate145 = New System.Windows.Forms.CheckBox()
        Me.txtAPR145 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin145 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees144 = New System.Windows.Forms.TextBox()
        Me.txtDate144 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts144 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees144 = New System.Windows.Forms.TextBox()
        Me.txtRebate144 = New System.Windows.Forms.TextBox()
        Me.txtPayment144 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince144 = New System.Windows.Forms.Label()
        Me.chkChangeRate144 = New System.Windows.Forms.CheckBox()
        Me.txtAPR144 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin144 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees143 = New System.Windows.Forms.TextBox()
        Me.txtDate143 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts143 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees143 = New System.Windows.Forms.TextBox()
        Me.txtRebate143 = New System.Windows.Forms.TextBox()
        Me.txtPayment143 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince143 = New System.Windows.Forms.Label()
        Me.chkChangeRate143 = New System.Windows.Forms.CheckBox()
        Me.txtAPR143 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin143 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees142 = New System.Windows.Forms.TextBox()
        Me.txtDate142 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts142 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees142 = New System.Windows.Forms.TextBox()
        Me.txtRebate142 = New System.Windows.Forms.TextBox()
        Me.txtPayment142 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince142 = New System.Windows.Forms.Label()
        Me.chkChangeRate142 = New System.Windows.Forms.CheckBox()
        Me.txtAPR142 = New System.Windows.Forms.TextBox()
        Me.lblTotalIntPrin142 = New System.Windows.Forms.Label()
        Me.txtRecoveryFees141 = New System.Windows.Forms.TextBox()
        Me.txtDate141 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts141 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees141 = New System.Windows.Forms.TextBox()
        Me.txtRebate141 = New System.Windows.Forms.TextBox()
        Me.txtPayment141 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince141 = New System.Windows.Forms.Label()
        Me.Label263 = New System.Windows.Forms.Label()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.Label265 = New System.Windows.Forms.Label()
        Me.Label266 = New System.Windows.Forms.Label()
        Me.Label267 = New System.Windows.Forms.Label()
        Me.chkChangeRate141 = New System.Windows.Forms.CheckBox()
        Me.Label268 = New System.Windows.Forms.Label()
        Me.Label269 = New System.Windows.Forms.Label()
        Me.Label270 = New System.Windows.Forms.Label()
        Me.txtAPR141 = New System.Windows.Forms.TextBox()
        Me.Label271 = New System.Windows.Forms.Label()
        Me.Label272 = New System.Windows.Forms.Label()
        Me.lblTotalIntPrin141 = New System.Windows.Forms.Label()
        Me.txtAmountOriginal = New System.Windows.Forms.TextBox()
        Me.txtInterestDateOriginal = New System.Windows.Forms.TextBox()
        Me.txtOJCFees = New System.Windows.Forms.TextBox()
        Me.txtCourtCostOriginal = New System.Windows.Forms.TextBox()
        Me.txtAPROriginal = New System.Windows.Forms.TextBox()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.Label240 = New System.Windows.Forms.Label()
        Me.Label242 = New System.Windows.Forms.Label()
        Me.Label244 = New System.Windows.Forms.Label()
        Me.lblCurrentBalance = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.chkCompoundAPR = New System.Windows.Forms.CheckBox()
        Me.chkCourtCostInterest = New System.Windows.Forms.CheckBox()
        Me.cmdNormalView = New System.Windows.Forms.Button()
        Me.CmdEasyView = New System.Windows.Forms.Button()
        Me.txtPreJudgmentInterestOriginal = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtAttorneyFeesOriginal = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtCreditorFeesOriginal = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lblCreditorFees = New System.Windows.Forms.Label()
        Me.cmdReCalc = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout
        Me.TabPage1.SuspendLayout
        Me.TabPage2.SuspendLayout
        Me.TabPage3.SuspendLayout
        Me.TabPage4.SuspendLayout
        Me.TabPage5.SuspendLayout
        Me.TabPage6.SuspendLayout
        Me.TabPage7.SuspendLayout
        Me.TabPage8.SuspendLayout
        Me.SuspendLayout
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave.Font = New System.Drawing.Font("Arial", 18!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Location = New System.Drawing.Point(889, 8)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave.Size = New System.Drawing.Size(110, 35)
        Me.cmdSave.TabIndex = 5
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = true
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 18!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(889, 48)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(110, 35)
        Me.cmdCancel.TabIndex = 6
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = true
        '
        'lstPayments
        '
        Me.lstPayments.FormattingEnabled = true
        Me.lstPayments.Location = New System.Drawing.Point(2, 2)
        Me.lstPayments.Name = "lstPayments"
        Me.lstPayments.Size = New System.Drawing.Size(79, 17)
        Me.lstPayments.Sorted = true
        Me.lstPayments.TabIndex = 40
        Me.lstPayments.Visible = false
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label85.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label85.Location = New System.Drawing.Point(718, 46)
        Me.Label85.Name = "Label85"
        Me.Label85.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label85.Size = New System.Drawing.Size(89, 28)
        Me.Label85.TabIndex = 1449
        Me.Label85.Text = "Must Check to Change Interest"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkChangeRate1
        '
        Me.chkChangeRate1.AutoSize = true
        Me.chkChangeRate1.Location = New System.Drawing.Point(718, 78)
        Me.chkChangeRate1.Name = "chkChangeRate1"
        Me.chkChangeRate1.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate1.TabIndex = 1448
        Me.chkChangeRate1.TabStop = false
        Me.chkChangeRate1.Text = "Change Rate"
        Me.chkChangeRate1.UseVisualStyleBackColor = true
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label83.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label83.Location = New System.Drawing.Point(653, 59)
        Me.Label83.Name = "Label83"
        Me.Label83.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label83.Size = New System.Drawing.Size(60, 17)
        Me.Label83.TabIndex = 1447
        Me.Label83.Text = "APR"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAPR1
        '
        Me.txtAPR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR1.Location = New System.Drawing.Point(653, 76)
        Me.txtAPR1.MaxLength = 10
        Me.txtAPR1.Name = "txtAPR1"
        Me.txtAPR1.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR1.TabIndex = 1446
        Me.txtAPR1.TabStop = false
        Me.txtAPR1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label338
        '
        Me.Label338.BackColor = System.Drawing.Color.Transparent
        Me.Label338.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label338.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label338.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label338.Location = New System.Drawing.Point(498, 32)
        Me.Label338.Name = "Label338"
        Me.Label338.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label338.Size = New System.Drawing.Size(64, 42)
        Me.Label338.TabIndex = 1445
        Me.Label338.Text = "Applied to Interest and Principal"
        Me.Label338.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalIntPrin1
        '
        Me.lblTotalIntPrin1.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin1.Location = New System.Drawing.Point(500, 76)
        Me.lblTotalIntPrin1.Name = "lblTotalIntPrin1"
        Me.lblTotalIntPrin1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin1.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin1.TabIndex = 1444
        Me.lblTotalIntPrin1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label307
        '
        Me.Label307.BackColor = System.Drawing.Color.Transparent
        Me.Label307.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label307.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label307.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label307.Location = New System.Drawing.Point(564, 46)
        Me.Label307.Name = "Label307"
        Me.Label307.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label307.Size = New System.Drawing.Size(73, 28)
        Me.Label307.TabIndex = 1443
        Me.Label307.Text = "Interest Since Last Payment"
        Me.Label307.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label306
        '
        Me.Label306.BackColor = System.Drawing.Color.Transparent
        Me.Label306.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label306.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label306.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label306.Location = New System.Drawing.Point(415, 46)
        Me.Label306.Name = "Label306"
        Me.Label306.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label306.Size = New System.Drawing.Size(64, 28)
        Me.Label306.TabIndex = 1442
        Me.Label306.Text = "Applied to Court Costs"
        Me.Label306.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label305
        '
        Me.Label305.BackColor = System.Drawing.Color.Transparent
        Me.Label305.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label305.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label305.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label305.Location = New System.Drawing.Point(61, 59)
        Me.Label305.Name = "Label305"
        Me.Label305.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label305.Size = New System.Drawing.Size(65, 17)
        Me.Label305.TabIndex = 1441
        Me.Label305.Text = "Date"
        Me.Label305.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label304
        '
        Me.Label304.BackColor = System.Drawing.Color.Transparent
        Me.Label304.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label304.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label304.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label304.Location = New System.Drawing.Point(131, 59)
        Me.Label304.Name = "Label304"
        Me.Label304.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label304.Size = New System.Drawing.Size(73, 17)
        Me.Label304.TabIndex = 1440
        Me.Label304.Text = "Payment"
        Me.Label304.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label303
        '
        Me.Label303.BackColor = System.Drawing.Color.Transparent
        Me.Label303.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label303.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label303.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label303.Location = New System.Drawing.Point(214, 46)
        Me.Label303.Name = "Label303"
        Me.Label303.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label303.Size = New System.Drawing.Size(62, 28)
        Me.Label303.TabIndex = 1439
        Me.Label303.Text = "Interest Rebate"
        Me.Label303.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label302
        '
        Me.Label302.BackColor = System.Drawing.Color.Transparent
        Me.Label302.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label302.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label302.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label302.Location = New System.Drawing.Point(277, 46)
        Me.Label302.Name = "Label302"
        Me.Label302.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label302.Size = New System.Drawing.Size(81, 28)
        Me.Label302.TabIndex = 1438
        Me.Label302.Text = "Applied to Recovery Fees"
        Me.Label302.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label301
        '
        Me.Label301.BackColor = System.Drawing.Color.Transparent
        Me.Label301.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label301.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label301.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label301.Location = New System.Drawing.Point(355, 46)
        Me.Label301.Name = "Label301"
        Me.Label301.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label301.Size = New System.Drawing.Size(54, 28)
        Me.Label301.TabIndex = 1437
        Me.Label301.Text = "Applied OJC Fees"
        Me.Label301.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInterestSince1
        '
        Me.lblInterestSince1.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince1.Location = New System.Drawing.Point(570, 76)
        Me.lblInterestSince1.Name = "lblInterestSince1"
        Me.lblInterestSince1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince1.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince1.TabIndex = 1436
        Me.lblInterestSince1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPayment1
        '
        Me.txtPayment1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment1.Location = New System.Drawing.Point(131, 76)
        Me.txtPayment1.MaxLength = 16
        Me.txtPayment1.Name = "txtPayment1"
        Me.txtPayment1.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment1.TabIndex = 1
        Me.txtPayment1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate1
        '
        Me.txtRebate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate1.Location = New System.Drawing.Point(209, 76)
        Me.txtRebate1.MaxLength = 16
        Me.txtRebate1.Name = "txtRebate1"
        Me.txtRebate1.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate1.TabIndex = 2
        Me.txtRebate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRecoveryFees1
        '
        Me.txtRecoveryFees1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees1.Location = New System.Drawing.Point(287, 76)
        Me.txtRecoveryFees1.MaxLength = 16
        Me.txtRecoveryFees1.Name = "txtRecoveryFees1"
        Me.txtRecoveryFees1.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees1.TabIndex = 4
        Me.txtRecoveryFees1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees1
        '
        Me.txtCreditorFees1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees1.Location = New System.Drawing.Point(352, 76)
        Me.txtCreditorFees1.MaxLength = 16
        Me.txtCreditorFees1.Name = "txtCreditorFees1"
        Me.txtCreditorFees1.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees1.TabIndex = 5
        Me.txtCreditorFees1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts1
        '
        Me.txtCourtCosts1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts1.Location = New System.Drawing.Point(417, 76)
        Me.txtCourtCosts1.MaxLength = 16
        Me.txtCourtCosts1.Name = "txtCourtCosts1"
        Me.txtCourtCosts1.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts1.TabIndex = 6
        Me.txtCourtCosts1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate1
        '
        Me.txtDate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate1.Location = New System.Drawing.Point(61, 76)
        Me.txtDate1.MaxLength = 10
        Me.txtDate1.Name = "txtDate1"
        Me.txtDate1.Size = New System.Drawing.Size(68, 20)
        Me.txtDate1.TabIndex = 0
        Me.txtDate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(12, 90)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(992, 598)
        Me.TabControl1.TabIndex = 1450
        Me.TabControl1.TabStop = false
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.BackgroundImage = Global.DraraFen.My.Resources.Resources.lgrey016
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage1.Controls.Add(Me.cboPaidID)
        Me.TabPage1.Controls.Add(Me.txtPaidBy20)
        Me.TabPage1.Controls.Add(Me.txtPaidBy19)
        Me.TabPage1.Controls.Add(Me.txtPaidBy18)
        Me.TabPage1.Controls.Add(Me.txtPaidBy17)
        Me.TabPage1.Controls.Add(Me.txtPaidBy16)
        Me.TabPage1.Controls.Add(Me.txtPaidBy15)
        Me.TabPage1.Controls.Add(Me.txtPaidBy14)
        Me.TabPage1.Controls.Add(Me.txtPaidBy13)
        Me.TabPage1.Controls.Add(Me.txtPaidBy12)
        Me.TabPage1.Controls.Add(Me.txtPaidBy11)
        Me.TabPage1.Controls.Add(Me.txtPaidBy10)
        Me.TabPage1.Controls.Add(Me.txtPaidBy9)
        Me.TabPage1.Controls.Add(Me.txtPaidBy8)
        Me.TabPage1.Controls.Add(Me.txtPaidBy7)
        Me.TabPage1.Controls.Add(Me.txtPaidBy6)
        Me.TabPage1.Controls.Add(Me.txtPaidBy5)
        Me.TabPage1.Controls.Add(Me.txtPaidBy4)
        Me.TabPage1.Controls.Add(Me.txtPaidBy3)
        Me.TabPage1.Controls.Add(Me.txtPaidBy2)
        Me.TabPage1.Controls.Add(Me.txtPaidBy1)
        Me.TabPage1.Controls.Add(Me.txtAccountType20)
        Me.TabPage1.Controls.Add(Me.txtAccountType19)
        Me.TabPage1.Controls.Add(Me.txtAccountType18)
        Me.TabPage1.Controls.Add(Me.txtAccountType17)
        Me.TabPage1.Controls.Add(Me.txtAccountType16)
        Me.TabPage1.Controls.Add(Me.txtAccountType15)
        Me.TabPage1.Controls.Add(Me.txtAccountType14)
        Me.TabPage1.Controls.Add(Me.txtAccountType13)
        Me.TabPage1.Controls.Add(Me.txtAccountType12)
        Me.TabPage1.Controls.Add(Me.txtAccountType11)
        Me.TabPage1.Controls.Add(Me.txtAccountType10)
        Me.TabPage1.Controls.Add(Me.txtAccountType9)
        Me.TabPage1.Controls.Add(Me.txtAccountType8)
        Me.TabPage1.Controls.Add(Me.txtAccountType7)
        Me.TabPage1.Controls.Add(Me.txtAccountType6)
        Me.TabPage1.Controls.Add(Me.txtAccountType5)
        Me.TabPage1.Controls.Add(Me.txtAccountType4)
        Me.TabPage1.Controls.Add(Me.txtAccountType3)
        Me.TabPage1.Controls.Add(Me.txtAccountType2)
        Me.TabPage1.Controls.Add(Me.Label60)
        Me.TabPage1.Controls.Add(Me.txtAccountType1)
        Me.TabPage1.Controls.Add(Me.cboDebtorPay20)
        Me.TabPage1.Controls.Add(Me.cboDebtorPay19)
        Me.TabPage1.Controls.Add(Me.cboDebtorPay18)
        Me.TabPage1.Controls.Add(Me.cboDebtorPay17)
        Me.TabPage1.Controls.Add(Me.cboDebtorPay16)
        Me.TabPage1.Controls.Add(Me.cboDebtorPay15)
        Me.TabPage1.Controls.Add(Me.cboDebtorPay14)
        Me.TabPage1.Controls.Add(Me.cboDebtorPay13)
        Me.TabPage1.Controls.Add(Me.cboDebtorPay12)
        Me.TabPage1.Controls.Add(Me.cboDebtorPay11)
        Me.TabPage1.Controls.Add(Me.cboDebtorPay10)
        Me.TabPage1.Controls.Add(Me.cboDebtorPay9)
        Me.TabPage1.Controls.Add(Me.cboDebtorPay8)
        Me.TabPage1.Controls.Add(Me.cboDebtorPay7)
        Me.TabPage1.Controls.Add(Me.cboDebtorPay6)
        Me.TabPage1.Controls.Add(Me.cboDebtorPay5)
        Me.TabPage1.Controls.Add(Me.cboDebtorPay4)
        Me.TabPage1.Controls.Add(Me.cboDebtorPay3)
        Me.TabPage1.Controls.Add(Me.cboDebtorPay2)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.cboDebtorPay1)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.chkDelete20)
        Me.TabPage1.Controls.Add(Me.txtRecoveryFees20)
        Me.TabPage1.Controls.Add(Me.txtDate20)
        Me.TabPage1.Controls.Add(Me.txtCourtCosts20)
        Me.TabPage1.Controls.Add(Me.txtCreditorFees20)
        Me.TabPage1.Controls.Add(Me.txtRebate20)
        Me.TabPage1.Controls.Add(Me.txtPayment20)
        Me.TabPage1.Controls.Add(Me.lblInterestSince20)
        Me.TabPage1.Controls.Add(Me.chkChangeRate20)
        Me.TabPage1.Controls.Add(Me.txtAPR20)
        Me.TabPage1.Controls.Add(Me.lblTotalIntPrin20)
        Me.TabPage1.Controls.Add(Me.chkDelete19)
        Me.TabPage1.Controls.Add(Me.txtRecoveryFees19)
        Me.TabPage1.Controls.Add(Me.txtDate19)
        Me.TabPage1.Controls.Add(Me.txtCourtCosts19)
        Me.TabPage1.Controls.Add(Me.txtCreditorFees19)
        Me.TabPage1.Controls.Add(Me.txtRebate19)
        Me.TabPage1.Controls.Add(Me.txtPayment19)
        Me.TabPage1.Controls.Add(Me.lblInterestSince19)
        Me.TabPage1.Controls.Add(Me.chkChangeRate19)
        Me.TabPage1.Controls.Add(Me.txtAPR19)
        Me.TabPage1.Controls.Add(Me.lblTotalIntPrin19)
        Me.TabPage1.Controls.Add(Me.chkDelete13)
        Me.TabPage1.Controls.Add(Me.chkDelete14)
        Me.TabPage1.Controls.Add(Me.chkDelete15)
        Me.TabPage1.Controls.Add(Me.chkDelete16)
        Me.TabPage1.Controls.Add(Me.chkDelete17)
        Me.TabPage1.Controls.Add(Me.chkDelete18)
        Me.TabPage1.Controls.Add(Me.chkDelete12)
        Me.TabPage1.Controls.Add(Me.chkDelete11)
        Me.TabPage1.Controls.Add(Me.txtRecoveryFees18)
        Me.TabPage1.Controls.Add(Me.txtDate18)
        Me.TabPage1.Controls.Add(Me.txtCourtCosts18)
        Me.TabPage1.Controls.Add(Me.txtCreditorFees18)
        Me.TabPage1.Controls.Add(Me.txtRebate18)
        Me.TabPage1.Controls.Add(Me.txtPayment18)
        Me.TabPage1.Controls.Add(Me.lblInterestSince18)
        Me.TabPage1.Controls.Add(Me.chkChangeRate18)
        Me.TabPage1.Controls.Add(Me.txtAPR18)
        Me.TabPage1.Controls.Add(Me.lblTotalIntPrin18)
        Me.TabPage1.Controls.Add(Me.txtRecoveryFees17)
        Me.TabPage1.Controls.Add(Me.txtDate17)
        Me.TabPage1.Controls.Add(Me.txtCourtCosts17)
        Me.TabPage1.Controls.Add(Me.txtCreditorFees17)
        Me.TabPage1.Controls.Add(Me.txtRebate17)
        Me.TabPage1.Controls.Add(Me.txtPayment17)
        Me.TabPage1.Controls.Add(Me.lblInterestSince17)
        Me.TabPage1.Controls.Add(Me.chkChangeRate17)
        Me.TabPage1.Controls.Add(Me.txtAPR17)
        Me.TabPage1.Controls.Add(Me.lblTotalIntPrin17)
        Me.TabPage1.Controls.Add(Me.txtRecoveryFees16)
        Me.TabPage1.Controls.Add(Me.txtDate16)
        Me.TabPage1.Controls.Add(Me.txtCourtCosts16)
        Me.TabPage1.Controls.Add(Me.txtCreditorFees16)
        Me.TabPage1.Controls.Add(Me.txtRebate16)
        Me.TabPage1.Controls.Add(Me.txtPayment16)
        Me.TabPage1.Controls.Add(Me.lblInterestSince16)
        Me.TabPage1.Controls.Add(Me.chkChangeRate16)
        Me.TabPage1.Controls.Add(Me.txtAPR16)
        Me.TabPage1.Controls.Add(Me.lblTotalIntPrin16)
        Me.TabPage1.Controls.Add(Me.txtRecoveryFees15)
        Me.TabPage1.Controls.Add(Me.txtDate15)
        Me.TabPage1.Controls.Add(Me.txtCourtCosts15)
        Me.TabPage1.Controls.Add(Me.txtCreditorFees15)
        Me.TabPage1.Controls.Add(Me.txtRebate15)
        Me.TabPage1.Controls.Add(Me.txtPayment15)
        Me.TabPage1.Controls.Add(Me.lblInterestSince15)
        Me.TabPage1.Controls.Add(Me.chkChangeRate15)
        Me.TabPage1.Controls.Add(Me.txtAPR15)
        Me.TabPage1.Controls.Add(Me.lblTotalIntPrin15)
        Me.TabPage1.Controls.Add(Me.txtRecoveryFees14)
        Me.TabPage1.Controls.Add(Me.txtDate14)
        Me.TabPage1.Controls.Add(Me.txtCourtCosts14)
        Me.TabPage1.Controls.Add(Me.txtCreditorFees14)
        Me.TabPage1.Controls.Add(Me.txtRebate14)
        Me.TabPage1.Controls.Add(Me.txtPayment14)
End Sub

End Class
