' The visitor desk's (003) visit and badge-return screens, as far as the funcoes and PesquisaCracha files that 001 links
' from 003 name them: 001 never opens them, so PesquisaCracha's pick stays in funcoes.retDado for 001's own callers.
Public Class cad_visitas
    Inherits Form
    Friend txtempresa, txtandar, txtsala, txtramal, txtcracha As New TextBox
End Class

Public Class frm_BaixaCartao
    Inherits Form
    Friend txtpesquisa As New TextBox
End Class
