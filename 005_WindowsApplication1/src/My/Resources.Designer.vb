Option Strict On
Option Explicit On

Namespace My.Resources

    'The program's own images (My.Resources): each one a blank placeholder in Resources\.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("WindowsApplication1.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property acompanhar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("acompanhar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property adicionar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("adicionar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property adicionar1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("adicionar1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property adicionar2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("adicionar2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property atendimento() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("atendimento", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property atualizar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("atualizar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property baixar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("baixar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bt_atendimento() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bt_atendimento", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bt_circ_vermelho() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bt_circ_vermelho", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bt_excluir() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bt_excluir", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bt_filtrar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bt_filtrar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bt_filtrar1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bt_filtrar1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bt_gerar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bt_gerar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bt_limpar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bt_limpar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bt_ok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bt_ok", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bt_pesquisar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bt_pesquisar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bt_sair2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bt_sair2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bt_sair3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bt_sair3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cancelar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cancelar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cheque() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cheque", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cheque1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cheque1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cliente() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cliente", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property configuracao() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("configuracao", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property conta_corrente() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("conta_corrente", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property contas_pagar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("contas_pagar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property contas_receber() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("contas_receber", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property contrato() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("contrato", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property departamento_pessoal() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("departamento_pessoal", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property desconto() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("desconto", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property desconto1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("desconto1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property entrega() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("entrega", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property espera() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("espera", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property estoque() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("estoque", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property excluir() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("excluir", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imprimir() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imprimir", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imprimir1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imprimir1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imprimir_01() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imprimir_01", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ler() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ler", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ler1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ler1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ler2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ler2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property limpar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("limpar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nfe() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("nfe", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pesquisar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pesquisar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pesquisar1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pesquisar1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property processar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("processar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property recibo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("recibo", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sair() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sair", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sair1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sair1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property segundavia() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("segundavia", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property selecionar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("selecionar", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property selecionar2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("selecionar2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sms() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sms", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sobre() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sobre", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property status() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("status", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property status1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("status1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property trena1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("trena1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property valefuncionario() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("valefuncionario", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property vendaperdida() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("vendaperdida", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property vendas() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("vendas", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property xml1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("xml1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
