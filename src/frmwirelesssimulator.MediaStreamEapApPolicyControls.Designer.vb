Partial Class frmwirelesssimulator
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblsnmpsyssummary As System.Windows.Forms.Label
    Friend WithEvents lblcontkeepaliveinterval As System.Windows.Forms.Label
    Friend WithEvents chkmulticastmessaging As System.Windows.Forms.CheckBox
    Friend WithEvents panelmediastream As System.Windows.Forms.Panel
    Friend WithEvents butmediastreamgeneral As System.Windows.Forms.Button
    Friend WithEvents txtsessionannnote As System.Windows.Forms.TextBox
    Friend WithEvents txtsessionannphone As System.Windows.Forms.TextBox
    Friend WithEvents txtsessionannemail As System.Windows.Forms.TextBox
    Friend WithEvents txtsessionannurl As System.Windows.Forms.TextBox
    Friend WithEvents lblsessionannnote As System.Windows.Forms.Label
    Friend WithEvents lblsessionannphone As System.Windows.Forms.Label
    Friend WithEvents lblsessionannemail As System.Windows.Forms.Label
    Friend WithEvents lblsessionannurl As System.Windows.Forms.Label
    Friend WithEvents chksessionannstate As System.Windows.Forms.CheckBox
    Friend WithEvents lblsessionannstate As System.Windows.Forms.Label
    Friend WithEvents lblsessionmessage As System.Windows.Forms.Label
    Friend WithEvents chkmulticastdirectfeature As System.Windows.Forms.CheckBox
    Friend WithEvents lblmulticastdirectfeature As System.Windows.Forms.Label
    Friend WithEvents lblmediastreamgeneral As System.Windows.Forms.Label
    Friend WithEvents panelpriorityorder As System.Windows.Forms.Panel
    Friend WithEvents lblpriorityorder1 As System.Windows.Forms.Label
    Friend WithEvents butpriorityorderapply As System.Windows.Forms.Button
    Friend WithEvents butpriorityorder4 As System.Windows.Forms.Button
    Friend WithEvents butpriorityorder3 As System.Windows.Forms.Button
    Friend WithEvents butpriorityorder2 As System.Windows.Forms.Button
    Friend WithEvents butpriorityorder1 As System.Windows.Forms.Button
    Friend WithEvents lstpriorityorder2 As System.Windows.Forms.ListBox
    Friend WithEvents lstpriorityorder1 As System.Windows.Forms.ListBox
    Friend WithEvents blpriorityorderauthentication1 As System.Windows.Forms.Label
    Friend WithEvents lblpriorityordernotused As System.Windows.Forms.Label
    Friend WithEvents lblpriorityorderauthentication As System.Windows.Forms.Label
    Friend WithEvents lblpriorityorder As System.Windows.Forms.Label

    Friend WithEvents paneleapgeneral As System.Windows.Forms.Panel
    Friend WithEvents butlocaleapgeneral1 As System.Windows.Forms.Button
    Friend WithEvents txteapgeneral9 As System.Windows.Forms.TextBox
    Friend WithEvents txteapgeneral8 As System.Windows.Forms.TextBox
    Friend WithEvents txteapgeneral6 As System.Windows.Forms.TextBox
    Friend WithEvents txteapgeneral5 As System.Windows.Forms.TextBox
    Friend WithEvents txteapgeneral4 As System.Windows.Forms.TextBox
    Friend WithEvents txteapgeneral3 As System.Windows.Forms.TextBox
    Friend WithEvents txteapgeneral2 As System.Windows.Forms.TextBox
    Friend WithEvents txteapgeneral1 As System.Windows.Forms.TextBox
    Friend WithEvents lbllocaleapgeneral10 As System.Windows.Forms.Label
    Friend WithEvents lbllocaleapgeneral9 As System.Windows.Forms.Label
    Friend WithEvents lbllocaleapgeneral8 As System.Windows.Forms.Label
    Friend WithEvents lbllocaleapgeneral7 As System.Windows.Forms.Label
    Friend WithEvents lbllocaleapgeneral6 As System.Windows.Forms.Label
    Friend WithEvents lbllocaleapgeneral5 As System.Windows.Forms.Label
    Friend WithEvents lbllocaleapgeneral4 As System.Windows.Forms.Label
    Friend WithEvents lbllocaleapgeneral3 As System.Windows.Forms.Label
    Friend WithEvents lbllocaleapgeneral2 As System.Windows.Forms.Label
    Friend WithEvents lbllocaleapgeneral1 As System.Windows.Forms.Label
    Friend WithEvents cboeapgeneral1 As System.Windows.Forms.ComboBox
    Friend WithEvents chkeapgeneral1 As System.Windows.Forms.CheckBox
    Friend WithEvents lbllocaleapgeneral11 As System.Windows.Forms.Label
    Friend WithEvents panelappolicies As System.Windows.Forms.Panel

    Friend WithEvents lblappolicies11 As System.Windows.Forms.Label
    Friend WithEvents butappolicysearch As System.Windows.Forms.Button
    Friend WithEvents txtappolicy1 As System.Windows.Forms.TextBox

    Friend WithEvents lblappolicies10 As System.Windows.Forms.Label
    Friend WithEvents lblappolicies9 As System.Windows.Forms.Label
    Friend WithEvents lblappolicies8 As System.Windows.Forms.Label

    Friend WithEvents chkappolicies5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkappolicies4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkappolicies3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkappolicies2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkappolicies1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblappolicies7 As System.Windows.Forms.Label
    Friend WithEvents lblappolicies6 As System.Windows.Forms.Label
    Friend WithEvents lblappolicies5 As System.Windows.Forms.Label
    Friend WithEvents lblappolicies4 As System.Windows.Forms.Label
    Friend WithEvents lblappolicies3 As System.Windows.Forms.Label
    Friend WithEvents lblappolicies2 As System.Windows.Forms.Label

    Friend WithEvents butappolicyadd As System.Windows.Forms.Button
    Friend WithEvents butappolicyapply As System.Windows.Forms.Button
End Class
