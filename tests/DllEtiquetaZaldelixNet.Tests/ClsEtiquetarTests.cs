/*
 * Runs ClsEtiquetar's three calls and ClsInicio.SeleccionaTodo against a
 * ZaldelixApplicationStandIn opened on a temporary three-object drawing. xUnit builds a new
 * instance of the class for each test, so each test gets its own file. The constructor writes the
 * file and sets CadApplication.Setting to its path before it creates the application; Dispose
 * clears the variable and deletes the file.
 */
using System;
using System.IO;
using System.Linq;
using CadStandIn;
using DllEtiquetaZaldelixNet;
using EtiquetaZaldelix2011;
using Xunit;

/// <summary>
/// ClsEtiquetar's three calls and ClsInicio.SeleccionaTodo, on the ZaldeLix side of the stand-in
/// CAD running a drawing of three objects.
/// </summary>
public class ClsEtiquetarTests : IDisposable
{
    readonly string drawing = Path.Combine(Path.GetTempPath(), "etiquetar-" + Guid.NewGuid().ToString("N") + ".dwg");
    readonly ZaldelixApplicationStandIn app;

    public ClsEtiquetarTests()
    {
        // The order fixes the indexes and ids the tests check: the line is index 0 and id 1, the
        // text index 1 and id 2, the circle index 2 and id 3. The text's padding makes
        // ObtenTexto's trimming visible.
        File.WriteAllText(drawing, "LINE|pts=0,0;1,0\nTEXT|at=0,1|text=  Nota de obra  \nCIRCLE|center=0,0|radius=1\n");
        Environment.SetEnvironmentVariable(CadApplication.Setting, drawing);
        app = new ZaldelixApplicationStandIn();
    }

    [Fact]
    public void ObtenTexto_GivesATextsStringTrimmed_AndRefusesAnotherObject()
    {
        object text = app.ActiveDocument.ModelSpace[1], line = app.ActiveDocument.ModelSpace[0];
        Assert.Equal("Nota de obra", new ClsEtiquetar().ObtenTexto(ref text));
        Assert.Throws<InvalidCastException>(() => new ClsEtiquetar().ObtenTexto(ref line));
    }

    [Fact]
    public void LimpiaPlano_DeletesEverySet_AndLeavesOneOfAllObjects()
    {
        app.ActiveDocument.SelectionSets.Add("seleccion").Select(5);
        app.ActiveDocument.SelectionSets.Add("otra");
        object a = app;
        new ClsEtiquetar().Limpia_plano(ref a);
        Assert.Equal(1, app.ActiveDocument.SelectionSets.Count);
        Assert.Equal("Todos", app.ActiveDocument.SelectionSets[0].Name);
        Assert.Equal(3, app.ActiveDocument.SelectionSets[0].Count);
    }

    [Fact]
    public void ActivaPlano_LeavesTheUsersDrawingActive()
    {
        object a = app;
        new ClsEtiquetar().activa_plano(ref a);
        Assert.Equal(Path.GetFileName(drawing), app.ActiveDocument.Name);
    }

    [Fact]
    public void SeleccionaTodo_GivesTheSetSeleccionOfEveryObject()
    {
        var set = new ClsInicio().SeleccionaTodo(app.ActiveDocument);
        Assert.Equal("seleccion", set.Name);
        Assert.Equal(3, set.Count);
        Assert.Equal(new long[] { 1, 2, 3 }, Enumerable.Range(0, 3).Select(i => ((CadEntity)set.Item(i)).ObjectID));
    }

    public void Dispose()
    {
        Environment.SetEnvironmentVariable(CadApplication.Setting, null);
        File.Delete(drawing);
    }
}
