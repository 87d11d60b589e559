''' <summary>The start's database part: criarbanco creates the database once.</summary>
<Collection("programa")>
Public Class BancoTests

    ''' <summary>
    ''' BancoNovo deletes the file and calls ValidaBanco, so the six tables and the 18 languages and
    ''' 11 types come only from that first creation.
    ''' </summary>
    <Fact>
    Public Sub PrimeiraExecucaoCriaOBancoComSeisTabelasELista()
        BancoNovo()
        Dim tabelas = Consulta("select name from sqlite_master where type='table' and name <> 'sqlite_sequence' order by name")
        Assert.Equal({"arquivos", "blocodenotas", "categorias", "codigos", "linguagens", "tipos"}, tabelas.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
        Assert.Equal(18L, Consulta("select count(*) from linguagens").Rows(0)(0))
        Assert.Equal(11L, Consulta("select count(*) from tipos").Rows(0)(0))

        ' A second ValidaBanco call keeps the existing file: the category added before it
        ' survives, so the count stays 1.
        Executar("insert into categorias (categoria, linguagem) values ('fica', 'PHP')")
        Assert.EndsWith("\basedeconhecimento.mdb", criarbanco.ValidaBanco())
        Assert.Equal(1L, Consulta("select count(*) from categorias").Rows(0)(0))
    End Sub

End Class
