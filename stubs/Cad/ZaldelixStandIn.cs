// STAND-IN for the ZaldeLix side of the CAD (see CadStandIn.cs): the application class with ProgId
// "ZALDELIX.Application", and the 002 interop interfaces that DllEtiquetaZaldelixNet (ClsEtiquetar,
// EtiquetaZaldelix2011.ClsInicio.SeleccionaTodo) casts the CAD's objects to. The members they call are
// served by the plain CAD; the other members of those interfaces are not, and throw
// NotSupportedException.
using System;
using ZaldeLix;

namespace CadStandIn
{
    [System.Runtime.InteropServices.ComVisible(true), System.Runtime.InteropServices.ProgId("ZALDELIX.Application")]
    public class ZaldelixApplicationStandIn : CadApplication, ZaldelixApplication
    {
        public ZaldelixApplicationStandIn() : base("ZaldeLix stand-in") { }
        public override string Version { get { Alive(); return "2010"; } }
        static Exception No() { return new NotSupportedException(); }

        ZaldelixState IIcadApplication.GetAcadState() { throw No(); }
        void IIcadApplication.LoadZVB(string Name) { throw No(); }
        void IIcadApplication.UnloadZVB(string Name) { throw No(); }
        void IIcadApplication.RunMacro(string MacroPath) { throw No(); }
        void IIcadApplication.ZoomAll() { throw No(); }
        void IIcadApplication.ZoomCenter(ZaldelixPoint Center, double ZoomFactor) { throw No(); }
        void IIcadApplication.ZoomExtents() { throw No(); }
        void IIcadApplication.ZoomPrevious() { throw No(); }
        void IIcadApplication.ZoomPickWindow() { throw No(); }
        void IIcadApplication.ZoomScaled(double Scale, ZcZoomScale ScaleType) { throw No(); }
        void IIcadApplication.ZoomWindow(ZaldelixPoint Lowerleft, ZaldelixPoint UpperRight) { throw No(); }
        void IIcadApplication.Update() { Update(); }
        void IIcadApplication.DefineFunction(string FunctionName, object FunctionPointer) { throw No(); }
        void IIcadApplication.UndefineFunction(string FunctionName) { throw No(); }
        void IIcadApplication.Help(string HelpFile, string HelpTopic, int HelpCommand) { throw No(); }
        void IIcadApplication.Quit() { throw No(); }
        object IIcadApplication.ListSDS() { throw No(); }
        void IIcadApplication.LoadSDS(string ApplicationName) { throw No(); }
        void IIcadApplication.UnloadSDS(string ApplicationName) { throw No(); }
        void IIcadApplication.LoadLISP(string ApplicationName) { throw No(); }
        void IIcadApplication.RunCommand(string Command) { throw No(); }
        void IIcadApplication.RunScript(string ScriptName) { throw No(); }
        object IIcadApplication.GetInterfaceObject(string ProgID) { throw No(); }
        bool IIcadApplication.IsFunctionLoaded(string FunctionName) { throw No(); }
        void IIcadApplication.SetAppForMPrint(bool bForMPrint) { throw No(); }
        bool IIcadApplication.MPrint(string sFilePath) { throw No(); }
        ZaldelixDocument IIcadApplication.ActiveDocument { get { return ActiveDocument; } }
    }

    public partial class CadDocument : ZaldelixDocument
    {
        static Exception No() { return new NotSupportedException(); }

        ZaldelixSelectionSet IIcadDocument.PickfirstSelectionSet() { throw No(); }
        string IIcadDocument.WindowTitle() { throw No(); }
        void IIcadDocument.StartUndoMark() { throw No(); }
        void IIcadDocument.EndUndoMark() { throw No(); }
        void IIcadDocument.Activate() { Activate(); }
        /// <summary>
        /// SaveChanges and File are ignored here and the plain Close runs, where the CAD's own
        /// Close saves the drawing, to File when one is given, if SaveChanges is true.
        /// </summary>
        void IIcadDocument.Close(bool SaveChanges, string File) { Close(); }
        void IIcadDocument.Export(string FileName, string Extension, ZaldelixSelectionSet SelectionSet) { throw No(); }
        void IIcadDocument.Import(string FileName, ZaldelixPoint InsertionPoint, double ScaleFactor) { throw No(); }
        void IIcadDocument.New() { throw No(); }
        void IIcadDocument.PrintDrawing(short nCopies) { throw No(); }
        void IIcadDocument.PrintPreview() { throw No(); }
        void IIcadDocument.Save() { throw No(); }
        void IIcadDocument.SaveAs(string SaveFile, ZcSaveAsType Version) { throw No(); }
        ZaldelixSelectionSet IIcadDocument.CopyObjects(ZaldelixSelectionSet pSelectionset, object pDispatch) { throw No(); }
        void IIcadDocument.SendCommand(string Command) { throw No(); }
        void IIcadDocument.WBlock(string FileName, ZaldelixSelectionSet SelectionSet, ZaldelixPoint Origin) { throw No(); }
        object IIcadDocument.GetVariable(string Name) { throw No(); }
        void IIcadDocument.SetVariable(string Name, object Value) { throw No(); }
        object IIcadDocument.GetLispVariable(string Name) { throw No(); }
        void IIcadDocument.SetLispVariable(string Name, object Value) { throw No(); }
        object IIcadDocument.EvaluateLispExpression(string LispExpression) { throw No(); }
        object IIcadDocument.HandleToObject(string Handle) { throw No(); }
        void IIcadDocument.PurgeAll() { throw No(); }
        void IIcadDocument.Regen(ZcWhichViewport Viewports) { throw No(); }
        void IIcadDocument.LoadShapeFile(string FileName) { throw No(); }
        ZaldelixSelectionSets IIcadDocument.SelectionSets { get { return SelectionSets; } }
        bool IIcadDocument.Active { get { return Active; } }
    }

    public partial class CadSelectionSets : ZaldelixSelectionSets
    {
        static Exception No() { return new NotSupportedException(); }

        global::System.Collections.IEnumerator IIcadSelectionSets.GetEnumerator() { return GetEnumerator(); }
        ZaldelixSelectionSet IIcadSelectionSets.Add(string Name) { return Add(Name); }
        ZaldelixSelectionSet IIcadSelectionSets.Item(object Index) { return this[Index]; }
    }

    public partial class CadSelectionSet : ZaldelixSelectionSet
    {
        static Exception No() { return new NotSupportedException(); }

        global::System.Collections.IEnumerator IIcadSelectionSet.GetEnumerator() { return GetEnumerator(); }
        void IIcadSelectionSet.AddItems(object ArrayOfEntities) { throw No(); }
        void IIcadSelectionSet.Clear() { throw No(); }
        void IIcadSelectionSet.Delete() { Delete(); }
        void IIcadSelectionSet.Erase() { throw No(); }
        void IIcadSelectionSet.Highlight(bool HighlightFlag) { Highlight(HighlightFlag); }
        object IIcadSelectionSet.Item(int Index) { return this[Index]; }
        void IIcadSelectionSet.RemoveItems(object Entities) { throw No(); }
        /// <summary>
        /// Only the select-all type is served, and the points and filter arguments are ignored;
        /// every other selection type throws NotSupportedException here, where the CAD's own Select
        /// selects by window, crossing, last and the other types, and applies the filter.
        /// </summary>
        void IIcadSelectionSet.Select(ZcSelectionSetType Type, ZaldelixPoint Point1, ZaldelixPoint Point2, object FilterType, object FilterData) { if (Type != ZcSelectionSetType.zcSelectionSetAll) throw No(); Select(5); }
        void IIcadSelectionSet.SelectAtPoint(ZaldelixPoint Point, object FilterType, object FilterData) { throw No(); }
        void IIcadSelectionSet.SelectByPolygon(ZcSelectionSetType Type, ZaldelixPoints PolygonPoints, object FilterType, object FilterData) { throw No(); }
        /// <summary>
        /// FilterType and FilterData are ignored, so every picked entity is kept, where the CAD's
        /// own SelectOnScreen keeps only the entities that match the filter.
        /// </summary>
        void IIcadSelectionSet.SelectOnScreen(object FilterType, object FilterData) { SelectOnScreen(); }
        void IIcadSelectionSet.Update() { throw No(); }
        ZaldelixSelectionSet IIcadSelectionSet.Copy() { throw No(); }
        ZaldelixSelectionSet IIcadSelectionSet.Mirror(ZaldelixPoint Point1, ZaldelixPoint Point2, bool MakeCopy) { throw No(); }
        ZaldelixSelectionSet IIcadSelectionSet.Mirror3D(ZaldelixPoint Point1, ZaldelixPoint Point2, ZaldelixPoint Point3, bool MakeCopy) { throw No(); }
        void IIcadSelectionSet.Move(ZaldelixPoint Point1, ZaldelixPoint Point2) { throw No(); }
        void IIcadSelectionSet.Rotate(ZaldelixPoint BasePoint, double RotationAngle) { throw No(); }
        void IIcadSelectionSet.Rotate3D(ZaldelixPoint Point1, ZaldelixPoint Point2, double RotationAngle) { throw No(); }
        void IIcadSelectionSet.ScaleEntity(ZaldelixPoint BasePoint, double ScaleFactor) { throw No(); }
        void IIcadSelectionSet.TransformBy(ZaldelixMatrix Matrix) { throw No(); }
        string IIcadSelectionSet.Name { get { return Name; } }
        int IIcadSelectionSet.Count { get { return Count; } }
    }

    public class CadText : CadEntity, ZaldelixText
    {
        internal CadText(CadDocument doc, PlainDrawing.Entity e) : base(doc, e) { }
        static Exception No() { return new NotSupportedException(); }

        int IIcadEntity._handitem() { throw No(); }
        void IIcadEntity.GetXData(string AppName, ref object TypeArray, ref object DataArray) { GetXData(AppName, ref TypeArray, ref DataArray); }
        void IIcadEntity.SetXData(object TypeArray, object DataArray) { SetXData(TypeArray, DataArray); }
        void IIcadEntity.Delete() { throw No(); }
        ZaldelixDictionary IIcadEntity.GetExtensionDictionary() { throw No(); }
        ZaldelixSelectionSet IIcadEntity.ArrayPolar(int NumberOfObjects, double IncludedAngle, ZaldelixPoint CenterPoint, ZaldelixPoint PointOnAxis, bool RotateObjects) { throw No(); }
        ZaldelixSelectionSet IIcadEntity.ArrayRectangular(int NumberOfRows, int NumberOfColumns, int NumberOfLevels, double GapBetweenRows, double GapBetweenColumns, double GapBetweenLevels) { throw No(); }
        ZaldelixEntity IIcadEntity.Copy() { throw No(); }
        void IIcadEntity.Erase() { throw No(); }
        void IIcadEntity.GetBoundingBox(ref ZaldelixPoint MinPoint, ref ZaldelixPoint MaxPoint) { throw No(); }
        void IIcadEntity.Highlight(bool HighlightFlag) { throw No(); }
        ZaldelixPoints IIcadEntity.IntersectWith(object IntersectingObject, ZcIntersectOptions Option) { throw No(); }
        ZaldelixEntity IIcadEntity.Mirror(ZaldelixPoint Point1, ZaldelixPoint Point2, bool MakeCopy) { throw No(); }
        ZaldelixEntity IIcadEntity.Mirror3D(ZaldelixPoint Point1, ZaldelixPoint Point2, ZaldelixPoint Point3, bool MakeCopy) { throw No(); }
        void IIcadEntity.Move(ZaldelixPoint Point1, ZaldelixPoint Point2) { throw No(); }
        void IIcadEntity.Rotate(ZaldelixPoint BasePoint, double RotationAngle) { throw No(); }
        void IIcadEntity.Rotate3D(ZaldelixPoint Point1, ZaldelixPoint Point2, double RotationAngle) { throw No(); }
        void IIcadEntity.ScaleEntity(ZaldelixPoint BasePoint, double ScaleFactor) { throw No(); }
        void IIcadEntity.TransformBy(ZaldelixMatrix Matrix) { throw No(); }
        void IIcadEntity.Update() { throw No(); }
        int IIcadDbItem._handitem() { throw No(); }
        void IIcadDbItem.GetXData(string AppName, ref object TypeArray, ref object DataArray) { GetXData(AppName, ref TypeArray, ref DataArray); }
        void IIcadDbItem.SetXData(object TypeArray, object DataArray) { SetXData(TypeArray, DataArray); }
        void IIcadDbItem.Delete() { throw No(); }
        ZaldelixDictionary IIcadDbItem.GetExtensionDictionary() { throw No(); }
        int IIcadText._handitem() { throw No(); }
        void IIcadText.GetXData(string AppName, ref object TypeArray, ref object DataArray) { GetXData(AppName, ref TypeArray, ref DataArray); }
        void IIcadText.SetXData(object TypeArray, object DataArray) { SetXData(TypeArray, DataArray); }
        void IIcadText.Delete() { throw No(); }
        ZaldelixDictionary IIcadText.GetExtensionDictionary() { throw No(); }
        ZaldelixSelectionSet IIcadText.ArrayPolar(int NumberOfObjects, double IncludedAngle, ZaldelixPoint CenterPoint, ZaldelixPoint PointOnAxis, bool RotateObjects) { throw No(); }
        ZaldelixSelectionSet IIcadText.ArrayRectangular(int NumberOfRows, int NumberOfColumns, int NumberOfLevels, double GapBetweenRows, double GapBetweenColumns, double GapBetweenLevels) { throw No(); }
        ZaldelixEntity IIcadText.Copy() { throw No(); }
        void IIcadText.Erase() { throw No(); }
        void IIcadText.GetBoundingBox(ref ZaldelixPoint MinPoint, ref ZaldelixPoint MaxPoint) { throw No(); }
        void IIcadText.Highlight(bool HighlightFlag) { throw No(); }
        ZaldelixPoints IIcadText.IntersectWith(object IntersectingObject, ZcIntersectOptions Option) { throw No(); }
        ZaldelixEntity IIcadText.Mirror(ZaldelixPoint Point1, ZaldelixPoint Point2, bool MakeCopy) { throw No(); }
        ZaldelixEntity IIcadText.Mirror3D(ZaldelixPoint Point1, ZaldelixPoint Point2, ZaldelixPoint Point3, bool MakeCopy) { throw No(); }
        void IIcadText.Move(ZaldelixPoint Point1, ZaldelixPoint Point2) { throw No(); }
        void IIcadText.Rotate(ZaldelixPoint BasePoint, double RotationAngle) { throw No(); }
        void IIcadText.Rotate3D(ZaldelixPoint Point1, ZaldelixPoint Point2, double RotationAngle) { throw No(); }
        void IIcadText.ScaleEntity(ZaldelixPoint BasePoint, double ScaleFactor) { throw No(); }
        void IIcadText.TransformBy(ZaldelixMatrix Matrix) { throw No(); }
        void IIcadText.Update() { throw No(); }
        string IIcadText.TextString { get { return TextString; } }
    }
}
