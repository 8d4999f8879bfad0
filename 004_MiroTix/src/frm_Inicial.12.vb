Partial Public Class frm_Inicial
    Inherits System.Windows.Forms.Form

    'Operação dos leitores 1 e 2 (ConfigurarLeitor1/2): 0 desativado, 1 ambos, 2 entrada, 3 saída
    Private Enum Perifericos
        Leitor_Facial_College = 0
        Leitor_LetoDuo = 1
        DpaiD_AD3 = 2
        DpaiD_AD4 = 3
        Web_cam = 0
        Leitor_Facial = 1
        Wiegand_Clock_Data = 2
        Leitor_Proximidade = 3
    End Enum

    Private Sub EnviaConfigOffline()
    End Sub

    Private Sub MaquinaEstadosInners()
    End Sub

End Class
