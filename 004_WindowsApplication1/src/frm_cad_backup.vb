' Maintains the MySQL database named commerce from a Windows form. It can back the database up to
' a .sql file with mysqldump, restore it from such a file with the mysql client, and bring an
' older schema up to date. The backup and restore handlers build a command line from the host,
' port, user and password in MyConex and run it through Shell, waiting for the process to end
' before reporting. Atualizar_Tabelas runs a fixed list of CREATE TABLE and ALTER TABLE statements
' on the shared Conexao connection and skips any that fail. Button1, Button3, Button5 and Button6
' each read a source table into a client-side recordset and issue one UPDATE per row, quoting
' values through Escapar_Sql; several of them write to columns that Atualizar_Tabelas adds, so it
' has to run first. The handlers reassign the same TB and sql variables rather than declaring
' locals.
Imports ADODB

Public Class frm_cad_backup
    ''' <summary>
    ''' Runs one DDL statement after another on Conexao: new tables first, then added or retyped
    ''' columns, grouped loosely by table. The statements are independent except where a later one
    ''' alters a table created earlier in the list, as comissao_variavel is created here and
    ''' receives id_empresa further down.
    ''' </summary>
    Sub Atualizar_Tabelas()
        ' A failing statement is skipped without any message and the next one runs. A CREATE TABLE
        ' for an existing table or an ADD for an existing column therefore does nothing, which
        ' lets the routine run again on an up-to-date database; where the same column is listed
        ' twice, as nome_arquiteto on atendimento, the second attempt simply fails and is passed
        ' over.
        On Error Resume Next
        ' id_interno is generated by the server; each row also keeps a quantity and stock values
        ' before and after the movement. In MySQL's double(M,D) syntax M counts all digits and D
        ' those after the point, so double(8,2) columns such as quantidade and valor hold at most
        ' 999999.99.
        Conexao.Execute("create table kardex (id_interno int not null primary key auto_increment, id_produto varchar (6) NOT NULL, descricao varchar (50) not null,unidade_medida varchar (2) not null,quantidade double(8,2),estoque_anterior double(8,2),estoque_atual double(8,2),data_movimento date,id_documento varchar (9) not null,tipo_movimento varchar (9) not null,descricao_movimento varchar (50) not null,valor double (8,2))")
        Conexao.Execute("create table permuta (id_permuta varchar (9), id_cliente varchar (9), razao_social varchar (50), descricao varchar (150))")
        ' Unlike the other new tables, id_codigo here has no auto_increment, so every insert must
        ' supply a code, and a repeated code is rejected as a duplicate primary key.
        Conexao.Execute("create table comissao_variavel (id_codigo int not null primary key, valor_inicial double(8,2),valor_final double(8,2), percentual double(8,2))")
        ' Only id_codigo is constrained; every other column is nullable, so a row can be stored
        ' with any subset of them filled.
        Conexao.Execute("create table promissoria (id_codigo int not null primary key auto_increment, id_titulo varchar (9), parcela varchar (3), valor_recebido double (8,2), dt_data_vencimento date,dt_data_vencimento_longa varchar (200),favorecido varchar(100),a_quantia_recebido varchar (250),pagavel_em varchar (50),emitente varchar (50),cpf varchar(18),endereco varchar (200))")
        ' Most stage names appear twice, once with _prev and once with _real, and the _prev names
        ' match the int(3) columns added to empresa below. id_venda, id_cliente, nome_cliente,
        ' id_venda_b and observacao are NOT NULL with no default, so an insert must supply all
        ' five; depending on the server's SQL mode, leaving one out either fails or stores an
        ' empty string.
        Conexao.Execute("create table acompanhamento (id_codigo int NOT NULL primary key auto_increment, id_venda varchar (9) NOT NULL, data_lancamento date,id_cliente varchar (6) NOT NULL, nome_cliente varchar (50) NOT NULL,entrega_inicial_prev date,conferencia_medida_prev date,liberacao_financeira_prev date,revisao_projeto_prev date,implantacao_pedido_prev date,chegada_mercadoria_prev date,programacao_entrega_prev date,programacao_montagem_prev date,conferencia_medida_real date,liberacao_financeira_real date,revisao_projeto_real date,implantacao_projeto_real date,chegada_mercadoria_real date,programacao_entrega_real date,programacao_montagem_real date,data_entrega_real date,id_venda_b varchar (6) NOT NULL, observacao varchar (200) NOT NULL)")
        ' Carries the same erro_*, valor_bruto, valor_liquido, comissao, pago_comissao and
        ' perc_comissao names that are added to montagem further down, but here the erro_* columns
        ' are three characters and NOT NULL, while in montagem they are 50 characters and
        ' nullable.
        Conexao.Execute("create table montagem_b (id_interno int not null primary key auto_increment, id_montagem varchar(9) not null, id_venda varchar (9) not null, data_emissao date,id_cliente varchar(6) not null,equipe varchar(20) not null,item varchar(6) not null,erro_montador varchar (3) not null, erro_transporte varchar(3) not null,erro_projeto varchar(3) not null,erro_fabrica varchar(3) not null, observacao varchar(250) not null,valor_bruto double(8,2),valor_liquido double(8,2),comissao double(8,2),pago_comissao varchar(3) not null,perc_comissao double(8,2))")

        ' Each added column is nullable with no default, so rows that already exist get NULL in it
        ' until a value is written; Escapar_Sql turns such a NULL into an empty string when it is
        ' read and copied.
        Conexao.Execute("alter table empresa add modelo_venda char(9)")
        ' char(3) is wide enough for the 'Sim' and 'Não' values this form writes to na_vez. MySQL
        ' pads shorter CHAR values with spaces on storage and strips trailing spaces on retrieval.
        Conexao.Execute("alter table empresa add solicitar_medida char(3)")
        Conexao.Execute("alter table empresa add numero char(6)")
        Conexao.Execute("alter table empresa add chave_nfe char(50)")
        Conexao.Execute("alter table empresa add mensagem_limite_cliente char(3)")
        Conexao.Execute("alter table empresa add obrigatorio_email_cliente char(3)")
        Conexao.Execute("alter table empresa add achar_promob_em char(100)")
        ' In MySQL the 3 in int(3) is only a display width, so this column and the stage columns
        ' below still accept the full INT range, not just three digits.
        Conexao.Execute("alter table empresa add qtde_dias_entrega int(3)")
        Conexao.Execute("alter table empresa add dias_corridos_uteis_entrega char(8)")
        Conexao.Execute("alter table empresa add conferencia_medida int(3)")
        Conexao.Execute("alter table empresa add liberacao_financeira int(3)")
        Conexao.Execute("alter table empresa add revisao_projeto int(3)")
        Conexao.Execute("alter table empresa add implantacao_pedido int(3)")
        Conexao.Execute("alter table empresa add chegada_mercadoria int(3)")
        Conexao.Execute("alter table empresa add programacao_entrega int(3)")
        Conexao.Execute("alter table empresa add programacao_montagem int(3)")
        Conexao.Execute("alter table empresa add autonumeracao_oc char(3)")
        Conexao.Execute("alter table empresa add versao_prog char(10)")
        Conexao.Execute("alter table empresa add na_vez char(3)")
        Conexao.Execute("alter table empresa add contrato text")
        Conexao.Execute("alter table empresa add id_empresa char(3)")
        Conexao.Execute("alter table historico_atendimento add hora time")
        Conexao.Execute("alter table empresa add identificacao_origem_sms char(10)")
        Conexao.Execute("alter table empresa add destino_1_sms char(15)")
        Conexao.Execute("alter table empresa add destino_2_sms char(15)")
        Conexao.Execute("alter table empresa add venda_sms char(3)")
        Conexao.Execute("alter table empresa add venda_cliente_sms char(3)")
        Conexao.Execute("alter table empresa add quantidade_sms double(8,2)")
        Conexao.Execute("alter table empresa add usar_sms char(3)")
        Conexao.Execute("Alter table empresa add inicio_montagem_sms char(3)")
        Conexao.Execute("Alter table empresa add termino_montagem_sms char(3)")
        Conexao.Execute("alter table empresa add entrega_mercadoria_sms char(3)")
        Conexao.Execute("alter table empresa add conexao_ativa char(3)")
        
        Conexao.Execute("alter table empresa add percentual_vale_funcionario double(8,2)")
        Conexao.Execute("alter table empresa add modelo_montagem char(8)")
        Conexao.Execute("alter table empresa add imprimir_no_pdv char(3)")
        Conexao.Execute("alter table empresa add porta_impressao char(7)")

        Conexao.Execute("alter table produto add caminho_imagem char(150)")
        Conexao.Execute("alter table produto add comissao_marceneiro double(8,2)")
        Conexao.Execute("alter table produto add medida_01 double(8,2)")
        Conexao.Execute("alter table produto add medida_02 double(8,2)")
        Conexao.Execute("alter table produto add id_produto_ref char(6)")
        Conexao.Execute("alter table produto add descricao_produto_ref char(50)")
        ' quantidade_ref uses double(8,4), four decimal places, so it holds at most 9999.9999,
        ' unlike the two-place columns around it.
        Conexao.Execute("alter table produto add quantidade_ref double(8,4)")
        Conexao.Execute("alter table produto add garantia char(25)")

        Conexao.Execute("alter table venda_b add caminho_imagem char(150)")
        Conexao.Execute("alter table venda_b add perc_desconto double(8,2)")
        Conexao.Execute("alter table venda_b add mercadoria_entregue char(3)")
        Conexao.Execute("alter table venda_b add nome_condominio char(50)")
        Conexao.Execute("alter table venda_b add id_montagem char(9)")
        Conexao.Execute("alter table venda_b add data_chegada_mercadoria date")
        Conexao.Execute("alter table venda_b add valor_promob double(8,2)")
        Conexao.Execute("alter table venda_b add margem_promob double(8,2)")
        Conexao.Execute("alter table venda_b add custo_promob double(8,2)")

        Conexao.Execute("alter table historico_atendimento add ligar_novamente_em date")

        Conexao.Execute("alter table venda_a add desconto_05 double(8,2)")
        Conexao.Execute("alter table venda_a add data_pedido_fabrica date")
        Conexao.Execute("alter table venda_a add previsao_chegada_fabrica date")
        Conexao.Execute("alter table venda_a add mercadoria_entregue char(3)")

        Conexao.Execute("alter table venda_a add id_arquiteto char(6)")
        Conexao.Execute("alter table venda_a add id_condominio char(6)")
        Conexao.Execute("alter table venda_a add nome_arquiteto char(80)")
        Conexao.Execute("alter table venda_a add nome_condominio char(50)")

        ' The same six columns (id_historico_conta, descricao_historico, d_c, id_conta_contabil,
        ' descricao_conta_contabil, lancar_balancete) are added here to venda_a and below to
        ' forma_pagamento, ct_rec, ct_pag and nf_compra_a. Button5 matches rows on
        ' id_conta_contabil in these tables.
        Conexao.Execute("alter table venda_a add id_historico_conta char(6)")
        Conexao.Execute("alter table venda_a add descricao_historico char(30)")
        Conexao.Execute("alter table venda_a add d_c char(1)")
        Conexao.Execute("alter table venda_a add id_conta_contabil char(6)")
        Conexao.Execute("alter table venda_a add descricao_conta_contabil char(30)")
        Conexao.Execute("alter table venda_a add lancar_balancete char(3)")
        Conexao.Execute("alter table venda_a add id_usuario_2 char(10)")
        Conexao.Execute("alter table venda_a add nome_usuario_2 char(50)")
        Conexao.Execute("alter table venda_a add id_usuario_3 char(10)")
        Conexao.Execute("alter table venda_a add nome_usuario_3 char(50)")
        Conexao.Execute("alter table venda_a add id_captador char(10)")
        Conexao.Execute("alter table venda_a add nome_captador char(50)")
        Conexao.Execute("alter table venda_a add valor_assistencia double(8,2)")

        Conexao.Execute("alter table rel_comissao add desconto_promocional double(8,2)")

        Conexao.Execute("alter table permissao add etiqueta_produto char(3)")
        Conexao.Execute("alter table permissao add cad_vale_funcionario char(3)")
        Conexao.Execute("alter table permissao add pesq_vale_funcionario char(3)")
        Conexao.Execute("alter table permissao add rel_nfe_entrada char(3)")
        Conexao.Execute("alter table permissao add rel_pos_venda char(3)")
        Conexao.Execute("alter table permissao add producao_funcionario char(3)")
        Conexao.Execute("alter table permissao add comparativo_venda char(3)")
        Conexao.Execute("alter table permissao add data_pedido_fabrica char(3)")

        Conexao.Execute("alter table permissao add rel_pedido_fabrica char(3)")
        Conexao.Execute("alter table permissao add cad_lcto_avulso_estoque char(3)")
        Conexao.Execute("alter table permissao add lista_casamento char(3)")
        Conexao.Execute("alter table permissao add rel_cobrancas_efetuadas char(3)")
        Conexao.Execute("alter table permissao add rel_propaganda char(3)")
        Conexao.Execute("alter table permissao add rel_ordem_montagem char(3)")
        Conexao.Execute("alter table permissao add rel_fluxo_caixa char(3)")
        Conexao.Execute("alter table permissao add rel_orcamento char(3)")
        Conexao.Execute("alter table permissao add cad_arquiteto char(3)")
        Conexao.Execute("alter table permissao add rel_arquiteto char(3)")
        Conexao.Execute("alter table permissao add cad_falta_funcionario char(3)")
        Conexao.Execute("alter table permissao add cad_horas_extras char(3)")
        Conexao.Execute("alter table permissao add cad_montar_pagamento char(3)")
        Conexao.Execute("alter table permissao add cad_condominio char(3)")
        Conexao.Execute("alter table permissao add cliente_cliente char(3)")
        Conexao.Execute("alter table permissao add cad_financeira char(3)")
        Conexao.Execute("alter table permissao add rel_apuracao_resultado char(3)")
        Conexao.Execute("alter table permissao add rel_comissoes_externas char(3)")
        Conexao.Execute("alter table permissao add digita_garantia char(3)")

        Conexao.Execute("alter table permissao add liberacao_financeira char(3)")
        Conexao.Execute("alter table permissao add revisao_projeto char(3)")
        Conexao.Execute("alter table permissao add acompanhamento_venda char(3)")
        Conexao.Execute("alter table permissao add cad_permuta char(3)")
        Conexao.Execute("alter table permissao add rel_kardex char(3)")

        Conexao.Execute("alter table etiqueta_produto add valor_venda double(8,2)")

        Conexao.Execute("alter table custo_adicional_venda add id_produto char(6)")
        Conexao.Execute("alter table custo_adicional_venda add descricao char(50)")
        Conexao.Execute("alter table custo_adicional_venda add quantidade double(8,2)")
        Conexao.Execute("alter table custo_adicional_venda add valor_unitario double(8,2)")

        Conexao.Execute("alter table nf_saida_b add cfop char(5)")

        Conexao.Execute("alter table cliente add agencia char(9)")
        Conexao.Execute("alter table cliente add numero_conta char(15)")
        Conexao.Execute("alter table cliente add banco char(15)")
        Conexao.Execute("alter table cliente add cliente_desde char(4)")
        Conexao.Execute("alter table cliente add gerente char(25)")
        Conexao.Execute("alter table cliente add ind_codigo char (6)")
        Conexao.Execute("alter table cliente add nome_condominio char(80)")

        Conexao.Execute("alter table cliente add ponto_referencia char(30)")

        Conexao.Execute("alter table forma_pagamento add movimenta_financeiro char(3)")

        Conexao.Execute("alter table forma_pagamento add id_historico_conta char(6)")
        Conexao.Execute("alter table forma_pagamento add descricao_historico char(30)")
        Conexao.Execute("alter table forma_pagamento add d_c char(1)")
        Conexao.Execute("alter table forma_pagamento add id_conta_contabil char(6)")
        Conexao.Execute("alter table forma_pagamento add descricao_conta_contabil char(30)")

        Conexao.Execute("alter table forma_pagamento add lancar_balancete char(3)")

        Conexao.Execute("alter table ordem_compra_b add id_venda char(9)")
        Conexao.Execute("alter table ordem_compra_b add id_interno_venda char(9)")

        Conexao.Execute("alter table ordem_compra_b add complemento_produto char(220)")

        Conexao.Execute("alter table casamento_b add valor_unitario double(8,2)")
        Conexao.Execute("alter table casamento_b add valor_total double(8,2)")

        Conexao.Execute("alter table conta_contabil add somar_balancete char(3)")

        Conexao.Execute("alter table movimento_conta_corrente add somar_balancete char(3)")

        Conexao.Execute("alter table movimento_conta_corrente add id_ccusto char(6)")
        Conexao.Execute("alter table movimento_conta_corrente add descricao_ccusto char(30)")

        Conexao.Execute("alter table atendimento add celular_01 char(15)")
        Conexao.Execute("alter table atendimento add operadora_01 char(10)")
        Conexao.Execute("alter table atendimento add celular_02 char(15)")
        Conexao.Execute("alter table atendimento add operadora_02 char(15)")
        Conexao.Execute("alter table atendimento add data_previsao_fechamento date")
        Conexao.Execute("alter table atendimento add ind_codigo char (6)")
        Conexao.Execute("alter table atendimento add nome_condominio char(80)")
        Conexao.Execute("alter table atendimento add nome_arquiteto char(50)")
        Conexao.Execute("alter table atendimento add ponto_referencia char(50)")
        Conexao.Execute("alter table atendimento add bairro char(50)")

        Conexao.Execute("alter table atendimento add contato char(50)")
        Conexao.Execute("alter table atendimento add fone_contato char(15)")
        Conexao.Execute("alter table atendimento add tipo_projeto char(25)")
        Conexao.Execute("alter table atendimento add numero_cliente char (6)")
        Conexao.Execute("alter table atendimento add complemento_cliente char(25)")
        Conexao.Execute("alter table atendimento add cidade_cliente char(25)")
        Conexao.Execute("alter table atendimento add interesse char(15)")
        Conexao.Execute("alter table atendimento add id_captador char(10)")
        Conexao.Execute("alter table atendimento add captador char(50)")
        Conexao.Execute("alter table atendimento add cpf_cliente char(14)")
        Conexao.Execute("alter table atendimento add trouxe_planta char(3)")

        Conexao.Execute("alter table atendimento add ligar_em date")
        Conexao.Execute("alter table atendimento add digitou char(20)")
        Conexao.Execute("alter table atendimento add hora time")
        
        Conexao.Execute("alter table usuario add atend_venda char(5)")
        Conexao.Execute("alter table usuario add cargo_ocupacao char(10)")
        Conexao.Execute("alter table usuario add comissao_01 double(8,2)")
        Conexao.Execute("alter table usuario add comissao_02 double(8,2)")
        Conexao.Execute("alter table usuario add comissao_03 double(8,2)")
        Conexao.Execute("alter table usuario add comissao_04 double(8,2)")

        Conexao.Execute("alter table usuario add na_vez char(3)")

        Conexao.Execute("alter table historico_atendimento add id_atendimento char(9)")
        Conexao.Execute("alter table historico_atendimento add data_lancamento date")
        Conexao.Execute("alter table historico_atendimento add comentario char(50)")

        Conexao.Execute("alter table condicao_pagamento add nome char(30)")
        Conexao.Execute("alter table condicao_pagamento add codigo char(5)")


        Conexao.Execute("alter table atendimento add id_arquiteto char(6)")
        Conexao.Execute("alter table atendimento add nome_arquiteto char(50)")

        'OS lote
        Conexao.Execute("alter table atendimento add valor_comercializado double(8,2)")
        Conexao.Execute("alter table atendimento add data_venda date")

        Conexao.Execute("alter table montagem add persiana char(3)")
        Conexao.Execute("alter table montagem add outros char(3)")
        Conexao.Execute("alter table montagem add endereco_entrega char(150)")
        Conexao.Execute("alter table montagem add erro_montador char(50)")
        Conexao.Execute("alter table montagem add erro_transporte char(50)")
        Conexao.Execute("alter table montagem add erro_projeto char(50)")
        Conexao.Execute("alter table montagem add erro_fabrica char(50)")
        Conexao.Execute("alter table montagem add valor_bruto double(8,2)")
        Conexao.Execute("alter table montagem add valor_liquido double(8,2)")
        Conexao.Execute("alter table montagem add comissao double(8,2)")
        Conexao.Execute("alter table montagem add pago_comissao char(3)")
        Conexao.Execute("alter table montagem add perc_comissao double (8,2)")
        Conexao.Execute("alter table montagem add observacao_termino char(200)")
        Conexao.Execute("alter table montagem add data_termino_montagem date")

        Conexao.Execute("alter table ordem_servico add montador char(50)")
        Conexao.Execute("alter table ordem_servico add modelo_os char(20)")
        Conexao.Execute("alter table ordem_servico add prioridade_os char(20)")
        Conexao.Execute("alter table ordem_servico add data_execucao char(10)")

        Conexao.Execute("alter table ct_rec add id_historico_conta char(6)")
        Conexao.Execute("alter table ct_rec add descricao_historico char(30)")
        Conexao.Execute("alter table ct_rec add d_c char(1)")
        Conexao.Execute("alter table ct_rec add id_conta_contabil char(6)")
        Conexao.Execute("alter table ct_rec add descricao_conta_contabil char(30)")
        Conexao.Execute("alter table ct_rec add lancar_balancete char(3)")

        Conexao.Execute("alter table ct_pag add lancar_balancete char(3)")

        Conexao.Execute("alter table ct_rec add id_permuta char(9)")
        Conexao.Execute("alter table ct_pag add id_historico_conta char(6)")
        Conexao.Execute("alter table ct_pag add descricao_historico char(30)")
        Conexao.Execute("alter table ct_pag add d_c char(1)")
        Conexao.Execute("alter table ct_pag add id_conta_contabil char(6)")
        Conexao.Execute("alter table ct_pag add descricao_conta_contabil char(30)")
        Conexao.Execute("alter table ct_pag add lancar_balancete char(3)")

        Conexao.Execute("alter table ct_pag add id_permuta char(9)")

        Conexao.Execute("alter table nf_compra_a add id_historico_conta char(6)")
        Conexao.Execute("alter table nf_compra_a add descricao_historico char(30)")
        Conexao.Execute("alter table nf_compra_a add d_c char(1)")
        Conexao.Execute("alter table nf_compra_a add id_conta_contabil char(6)")
        Conexao.Execute("alter table nf_compra_a add descricao_conta_contabil char(30)")
        Conexao.Execute("alter table nf_compra_a add lancar_balancete char(3)")

        Conexao.Execute("alter table arquiteto add empresa_arquiteto char(50)")
        Conexao.Execute("alter table arquiteto add endereco_empresa_arquiteto char(50)")
        Conexao.Execute("alter table arquiteto add bairro_empresa_arquiteto char(30)")

        Conexao.Execute("alter table arquiteto add cidade_empresa_arquiteto char(30)")
        Conexao.Execute("alter table arquiteto add uf_empresa_arquiteto char(2)")
        Conexao.Execute("alter table arquiteto add telefone_empresa_arquiteto char(15)")
        Conexao.Execute("alter table arquiteto add e_mail_empresa_arquiteto char(100)")
        Conexao.Execute("alter table arquiteto add cargo_na_empresa_arquiteto char(30)")
        'sped fiscal
        Conexao.Execute("alter table nf_saida_a add id_venda char(9)")
        Conexao.Execute("alter table nf_saida_a add id_item_ambiente char(9)")

        'fluxo caixa
        Conexao.Execute("alter table movimento_caixa add desconto double (8,2)")

        ' tipo_despesa is added to conta_contabil and six other tables; Button5 copies it from
        ' conta_contabil into those six by id_conta_contabil, so these statements have to have run
        ' before that button is used.
        Conexao.Execute("alter table conta_contabil add tipo_despesa char(30)")
        Conexao.Execute("alter table forma_pagamento add tipo_despesa char(30)")
        Conexao.Execute("alter table ct_rec add tipo_despesa char(30)")
        Conexao.Execute("alter table ct_pag add tipo_despesa char(30)")
        Conexao.Execute("alter table movimento_conta_corrente add tipo_despesa char(30)")
        Conexao.Execute("alter table venda_a add tipo_despesa char(30)")
        Conexao.Execute("alter table nf_compra_a add tipo_despesa char(30)")

        Conexao.Execute("alter table fornecedor add banco_1 char(10)")
        Conexao.Execute("alter table fornecedor add agencia_1 chaR(10)")
        Conexao.Execute("alter table fornecedor add cc_1 char(10)")
        Conexao.Execute("alter table fornecedor add cnpj_1 char(20)")
        Conexao.Execute("alter table fornecedor add nome_1 char(30)")

        Conexao.Execute("alter table fornecedor add banco_2 char(10)")
        Conexao.Execute("alter table fornecedor add agencia_2 char(10)")
        Conexao.Execute("alter table fornecedor add cc_2 char(10)")
        Conexao.Execute("alter table fornecedor add cnpj_2 char(20)")
        Conexao.Execute("alter table fornecedor add nome_2 char(30)")

        Conexao.Execute("alter table fornecedor add banco_3 char(10)")
        Conexao.Execute("alter table fornecedor add agencia_3 char(10)")
        Conexao.Execute("alter table fornecedor add cc_3 char(10)")
        Conexao.Execute("alter table fornecedor add cnpj_3 char(20)")
        Conexao.Execute("alter table fornecedor add nome_3 char(30)")

        Conexao.Execute("alter table transportadora add placa_veiculo char(7)")

        ' MODIFY changes an existing column's type instead of adding one, so it succeeds on every
        ' run and rewrites the column each time; it is skipped only when the table or column is
        ' absent. Existing values longer than the new width are truncated or rejected, depending
        ' on the SQL mode.
        Conexao.Execute("alter table nf_saida_a modify frete_por_conta varchar(40)")

        Conexao.Execute("alter table cliente modify complemento varchar(60)")

        Conexao.Execute("alter table historico_atendimento add id_usuario char(10)")

        ' Relies on the CREATE TABLE comissao_variavel at the top of the list, so on a first run
        ' the table already exists by the time this executes.
        Conexao.Execute("alter table comissao_variavel add id_empresa char(3)")

        Conexao.Execute("alter table historico_conta add tipo_despesa char(20)")

        Conexao.Execute("alter table condominio add planta char(150)")

    End Sub
    ''' <summary>
    ''' Dumps the commerce database to a .sql file the user picks. Because --databases is given, the
    ''' dump starts with CREATE DATABASE and USE statements for commerce, so loading it puts
    ''' everything back into that database.
    ''' </summary>
    Private Sub bt_backup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_backup.Click

        Dim Caminho_de_Backup As String
        Dim Sfd1 As New SaveFileDialog
        ' The filter lists only .sql files; since AddExtension defaults to true, a name typed
        ' without an extension gets .sql appended.
        Sfd1.Filter = "Ficheiros sql (*.sql)|*.sql"

        If Sfd1.ShowDialog = Windows.Forms.DialogResult.OK Then

            Caminho_de_Backup = Sfd1.FileName

            Try

                Dim sTexto As String
                ' The path is wrapped in double quotes (Chr(34)) so a file name with spaces
                ' reaches mysqldump as one argument. -r makes mysqldump write the dump to that
                ' file itself, with the credentials, host and port of the program's connection.
                sTexto = "mysqldump --opt --password=" & MyConex.Senha & " --user=" & MyConex.User & " --host=" & MyConex.Host & " --port=" & MyConex.Porta & " --databases commerce -r " & Chr(34) & Caminho_de_Backup & Chr(34) & " "
                ' Shell throws only when the process cannot be started, for example when the
                ' executable is not found. An error reported by mysqldump itself does not
                ' reach the Catch below.
                Shell(sTexto, vbMinimizedFocus, True)
                ' Shell is called with Wait set to True, so this message appears only after the
                ' mysqldump process has exited.
                MsgBox("Backup realizado com sucesso.", MsgBoxStyle.Information, "Informação")
            Catch ex As Exception
                MsgBox("Erro ao fazer cópia de segurança. Tente novamente.", MsgBoxStyle.Critical, "Erro.")
            End Try
        Else
            MsgBox("Backup cancelado.", MsgBoxStyle.Information, "Informação.")
        End If
    End Sub

    ''' <summary>
    ''' Loads a .sql file through the mysql client: -e runs the client's source command, which reads
    ''' the file and executes its statements in order against commerce, the same database the backup
    ''' handler dumps.
    ''' </summary>
    Private Sub bt_restore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_restore.Click

        Dim vcaminho As String
        Dim abre As New OpenFileDialog()
        abre.Filter = "Ficheiros sql (*.sql)|*.sql"
        If abre.ShowDialog = Windows.Forms.DialogResult.OK Then
            vcaminho = abre.FileName

            Try
                Dim sTexto As String
                ' The whole -e argument is wrapped in Chr(34), so source and the path reach the
                ' client as a single argument; the path itself gets no inner quotes.
                sTexto = "mysql --user=" & MyConex.User & " --password=" & MyConex.Senha & " --host=" & MyConex.Host & " --port=" & MyConex.Porta & " --database=commerce -e " & Chr(34) & "source " & vcaminho & Chr(34) & ""

                ' With no window style given, Shell uses its default of a minimized window with
                ' focus. Wait = True blocks the form until the client exits, and SQL errors in the
                ' file still end in the success message, because only a failure to start the
                ' process reaches the Catch.
                Shell(sTexto, , True)
                MsgBox("Restauração efetuada com sucesso.", MsgBoxStyle.Information, "Informação.")

            Catch ex As Exception
                MsgBox("Erro ao restaurar a base de dados.", MsgBoxStyle.Critical, "Erro.")
            End Try
        Else
            MsgBox("Restauro cancelado.", MsgBoxStyle.Information, "Informação.")
            Exit Sub
        End If

    End Sub

    Private Sub bt_sair_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the schema update on demand; because errors are suppressed inside it, a click gives no
    ''' feedback whether statements succeed or are skipped.
    ''' </summary>
    Private Sub bt_atualizar_tabelas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_atualizar_tabelas.Click
        Call Atualizar_Tabelas()
    End Sub

    ''' <summary>
    ''' Copies d_c from historico_conta into movimento_conta_corrente, then somar_balancete from
    ''' conta_contabil, matching on the shared key. Each source row sends its own UPDATE, so 50
    ''' historico_conta rows mean 50 statements; a key with no match changes nothing, and when two
    ''' source rows share a key the one read later wins.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return the actual row count instead of -1, which
        ' the > 0 test relies on; ADO gives a client cursor a static snapshot whatever cursor type
        ' is requested.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from historico_conta", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' Value and key both go through Escapar_Sql, so a NULL d_c is written to the
                ' target as an empty string, not as NULL.
                sql = "update movimento_conta_corrente set d_c = '" & Escapar_Sql(TB.Fields("d_c").Value) & "' where id_historico_conta = '" & Escapar_Sql(TB.Fields("id_historico_conta").Value) & "'"
                Conexao.Execute(sql)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_contabil", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                sql = "update movimento_conta_corrente set somar_balancete = '" & Escapar_Sql(TB.Fields("somar_balancete").Value) & "' where id_conta_contabil = '" & Escapar_Sql(TB.Fields("id_conta_contabil").Value) & "'"
                Conexao.Execute(sql)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Deletes every row of montagem as soon as it is clicked, then sets servico_terminado to 'Sim'
    ''' on venda_a rows up to 7806. The bound is quoted, so if id_venda is a character column MySQL
    ''' compares character by character: '10000' counts as below '7806', and '9000' does not.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Conexao.Execute("delete FROM montagem")

        sql = "update venda_a set servico_terminado = 'Sim' where id_venda <= '7806'"
        Conexao.Execute(sql)

    End Sub

    ''' <summary>
    ''' Copies coeficiente_cp from condicao_pagamento into every venda_a row with the same id_cp.
    ''' The value is made text and any comma becomes a dot before quoting, so a coefficient shown as
    ''' 1,0523 under a comma-decimal locale is written as '1.0523', which MySQL reads as a number.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("select * from condicao_pagamento", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                sql = "update venda_a set coeficiente_cp = '" & Escapar_Sql(Replace(TB.Fields("coeficiente_cp").Value, ",", ".")) & "' where id_cp = '" & Escapar_Sql(TB.Fields("id_cp").Value) & "'"
                Conexao.Execute(sql)
                TB.MoveNext()
            Loop
        End If

        TB.Close()

        ' There is no error handling here, so an exception from any UPDATE leaves the handler
        ' before this line; the message therefore marks a complete pass.
        MsgBox("Fim")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
    End Sub

    ''' <summary>
    ''' For each conta_contabil row, copies tipo_despesa to the six tables that carry
    ''' id_conta_contabil, matching on that key; 20 accounts produce 120 UPDATE statements. The
    ''' target columns come from Atualizar_Tabelas, and if one is missing its UPDATE raises an
    ''' error.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_contabil", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                sql = "update movimento_conta_corrente set tipo_despesa = '" & Escapar_Sql(TB.Fields("tipo_despesa").Value) & "' where id_conta_contabil = '" & Escapar_Sql(TB.Fields("id_conta_contabil").Value) & "'"
                Conexao.Execute(sql)
                sql = "update forma_pagamento set tipo_despesa = '" & Escapar_Sql(TB.Fields("tipo_despesa").Value) & "' where id_conta_contabil = '" & Escapar_Sql(TB.Fields("id_conta_contabil").Value) & "'"
                Conexao.Execute(sql)
                sql = "update ct_rec set tipo_despesa = '" & Escapar_Sql(TB.Fields("tipo_despesa").Value) & "' where id_conta_contabil = '" & Escapar_Sql(TB.Fields("id_conta_contabil").Value) & "'"
                Conexao.Execute(sql)
                sql = "update ct_pag set tipo_despesa = '" & Escapar_Sql(TB.Fields("tipo_despesa").Value) & "' where id_conta_contabil = '" & Escapar_Sql(TB.Fields("id_conta_contabil").Value) & "'"
                Conexao.Execute(sql)
                sql = "update venda_a set tipo_despesa = '" & Escapar_Sql(TB.Fields("tipo_despesa").Value) & "' where id_conta_contabil = '" & Escapar_Sql(TB.Fields("id_conta_contabil").Value) & "'"
                Conexao.Execute(sql)
                sql = "update nf_compra_a set tipo_despesa = '" & Escapar_Sql(TB.Fields("tipo_despesa").Value) & "' where id_conta_contabil = '" & Escapar_Sql(TB.Fields("id_conta_contabil").Value) & "'"
                Conexao.Execute(sql)
                TB.MoveNext()
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Sets venda_b.id_familia from produto.familia for each sale item whose codigo_produto equals
    ''' the product's id_produto; a product with no sale items changes nothing.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from produto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                sql = "update venda_b set id_familia = '" & Escapar_Sql(TB.Fields("familia").Value) & "' where codigo_produto = '" & Escapar_Sql(TB.Fields("id_produto").Value) & "'"
                Conexao.Execute(sql)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Resets na_vez to 'Não' for every user first, so after the final UPDATE only rows whose
    ''' id_usuario equals vPesquisa0 are marked 'Sim'.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        sql = "update usuario set na_vez = 'Não'"
        Conexao.Execute(sql)
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario where cargo = 'Vendedor'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' Only the first returned row is used, and with no ORDER BY the server decides which
            ' seller that is. When no user has cargo 'Vendedor', vPesquisa0 keeps whatever value
            ' it held before, and the UPDATE below uses that value.
            vPesquisa0 = TB.Fields("id_usuario").Value
        End If
        TB.Close()
        sql = "update usuario set na_vez = 'Sim' where id_usuario = '" & Escapar_Sql(vPesquisa0) & "'"
        Conexao.Execute(sql)
    End Sub

    ''' <summary>
    ''' Prepares a value for embedding between single quotes in MySQL text: Nothing and DBNull
    ''' become an empty string, then backslashes and single quotes are each doubled. Backslashes
    ''' come first because MySQL treats a backslash as an escape by default. For the input a\'b the
    ''' result is a\\''b, which reads back as a\'b; doubling only the quote would give a\''b, where
    ''' \' is an escaped quote and the next ' ends the literal early.
    ''' </summary>
    Private Function Escapar_Sql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return Replace(Replace(CStr(valor), "\", "\\"), "'", "''")
    End Function

End Class
