''' <summary>
''' The rules the General quantifier's quantities rest on (ValorObjeto), on objects of the stand-in
''' CAD read from a drawing: one object of each kind the rules tell apart.
''' </summary>
Public Class GeneralReglasTests
    Implements IDisposable

    ReadOnly Dibujo As String = Path.Combine(Path.GetTempPath(), "reglas-" & Guid.NewGuid().ToString("N") & ".dwg")
    ReadOnly Forma As New xFrmCuantificadorGeneral
    ReadOnly Objetos As Object

    Sub New()
        File.WriteAllText(Dibujo,
            "LINE|pts=0,0;3,4" & vbLf &
            "POLYLINE|pts=0,0;4,0;4,3|closed=1" & vbLf &
            "ARC|center=0,0|radius=2|start=0.5|end=1.5" & vbLf &
            "CIRCLE|center=0,0|radius=1" & vbLf &
            "ELLIPSE|center=0,0|major=-4,0|ratio=0.5" & vbLf &
            "SOLID|volume=7.5|pts=0,0;1,0;1,1" & vbLf &
            "TEXT|at=0,0|text=Nota" & vbLf &
            "ARC|center=0,0|radius=2|start=6.1086523819801535|end=0.17453292519943295" & vbLf &
            "ELLIPSE|center=0,0|major=0,-4|ratio=0.5" & vbLf)
        Environment.SetEnvironmentVariable("CAD_STANDIN_DRAWING", Dibujo)
        Objetos = CreateObject("AutoCAD.Application").ActiveDocument.ModelSpace
    End Sub

    Function Valor(ByVal Indice As Integer, ByVal Etiqueta As String) As Double
        Return Forma.ValorObjeto(Objetos.Item(Indice), Etiqueta)
    End Function

    <Fact>
    Public Sub ValorObjeto_PorTipoDeObjetoYPrefijo()
        ' Longitud: line, polyline (closed: its perimeter), arc, circle, ellipse; nothing for a solid or a text.
        Assert.Equal({5.0, 12.0, 2.0, 6.28318528, 0, 0}, {0, 1, 2, 3, 5, 6}.Select(Function(i) Math.Round(Valor(i, "L-X"), 8)).ToArray())
        Assert.Equal(Math.PI * (3 + Math.Sqrt(10)), Valor(4, "L-X"), 9)
        ' An ellipse turned a quarter turn keeps its perimeter.
        Assert.Equal(Valor(4, "L-X"), Valor(8, "L-X"), 9)
        ' Área: none for a line.
        Assert.Equal({0, 6.0, Math.PI, 8 * Math.PI}, {0, 1, 3, 4}.Select(Function(i) Valor(i, "A-X")).ToArray())
        ' Volumen only of a solid; a piece and a text count one whatever the object.
        Assert.Equal({7.5, 0}, {5, 0}.Select(Function(i) Valor(i, "V-X")).ToArray())
        Assert.Equal({1.0, 1.0, 1.0, 1.0}, {0, 6}.SelectMany(Function(i) {Valor(i, "P-X"), Valor(i, "T-X")}).ToArray())
    End Sub

    <Fact>
    Public Sub ValorObjeto_PrefijosU_ValenComoSinU()
        For Each Prefijo In {"L-", "A-", "V-", "P-", "T-"}
            For I = 0 To 8
                Assert.Equal(Valor(I, Prefijo & "X"), Valor(I, "U" & Prefijo & "X"))
            Next
        Next
    End Sub

    <Fact>
    Public Sub ValorObjeto_PrefijoEnMinusculas_NoCuenta()
        Assert.Equal(5.0, Valor(0, "L-MURO"))
        Assert.Equal({0.0, 0.0, 0.0}, {Valor(0, "l-muro"), Valor(1, "a-losa"), Valor(0, "ul-muro")})
    End Sub

    <Fact>
    Public Sub ValorObjeto_ArcoQueCruzaElAnguloCero()
        Assert.Equal(2 * 20 * Math.PI / 180, Valor(7, "L-X"), 9)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("CAD_STANDIN_DRAWING", Nothing)
        Forma.Dispose()
        GeneralUsuario.Cerrar()
        File.Delete(Dibujo)
    End Sub
End Class
