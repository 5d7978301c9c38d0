/*
 * Binds the COM types of the CAD automation library to C# interface names, so callers can create
 * objects with new and cast objects that other calls return. Most interfaces here derive from one
 * IIcad interface and name a ZaldelixXClass through CoClass. ZaldelixLeader, ZaldelixSelectionSet,
 * ZaldelixSelectionSets, ZaldelixShape and ZaldelixText derive from a base but name no class, and
 * the last seven have neither a base nor a class. The classes in turn implement these interfaces,
 * as ZaldelixArcClass implements ZaldelixArc, so a value returned by one method can be passed
 * straight to another that takes the same type. Nothing here holds state or needs calls in a set
 * order.
 */
using System.Runtime.InteropServices;

namespace ZaldeLix
{
    /// <summary>
    /// Coclass interfaces: each ZaldelixX carries the identifier of the IIcadX interface it stands
    /// for and, where the class is declared, names it with CoClass, so that "new ZaldelixX()"
    /// creates that class. They add no members of their own; what they offer comes from the
    /// interfaces they derive from, including the event interface of a class that raises events.
    /// </summary>
    [ComImport, Guid("E1E2D930-1346-4E17-9D6D-B2AAC009FA57"), CoClass(typeof(Zaldelix3DFaceClass))]
    public interface Zaldelix3DFace : IIcad3DFace
    {
    }

    /// <summary>
    /// The base here is IIcad3DPoly, not a name built from the interface's own, so only this
    /// declaration sets the pairing; when adding an entry, take the base from the type library
    /// rather than from the name.
    /// </summary>
    [ComImport, Guid("15EDDC8A-0D73-445F-8797-DAFA8FA1CD8C"), CoClass(typeof(Zaldelix3DPolylineClass))]
    public interface Zaldelix3DPolyline : IIcad3DPoly
    {
    }

    [ComImport, Guid("A8DB3DDA-4EC6-4D94-8AFD-B7F377E671E5"), CoClass(typeof(Zaldelix3DSolidClass))]
    public interface Zaldelix3DSolid : IIcad3DSolid
    {
    }

    /// <summary>
    /// Because the CoClass names ZaldelixAcCmColorClass, new ZaldelixAcCmColor() compiles into
    /// creating that class and casting the result to this interface; if the class cannot be
    /// created, that expression throws a COMException.
    /// </summary>
    [ComImport, Guid("1EBFF339-1105-4D25-AFDD-E15BEC39C986"), CoClass(typeof(ZaldelixAcCmColorClass))]
    public interface ZaldelixAcCmColor : IIcadAcCmColor
    {
    }

    /// <summary>
    /// It derives from the events interface as well as from IIcadApplication, so the application's
    /// events can be subscribed through a ZaldelixApplication reference; ZaldelixApplicationClass
    /// implements both of these and this interface itself.
    /// </summary>
    [ComImport, Guid("7D36BAE4-D595-4DFE-95A8-0917FA8C407B"), CoClass(typeof(ZaldelixApplicationClass))]
    public interface ZaldelixApplication : IIcadApplication, IZaldelixApplicationEvents_Event
    {
    }

    /// <summary>
    /// ZaldelixArcClass lists this interface among those it implements, but the arc's Copy, Mirror,
    /// array and Offset methods hand back ZaldelixEntity or ZaldelixSelectionSet, so a result has
    /// to be cast back to this interface to reach members that only IIcadArc declares.
    /// </summary>
    [ComImport, Guid("1D3DA10D-D0ED-4668-8A5A-B7CB943A145F"), CoClass(typeof(ZaldelixArcClass))]
    public interface ZaldelixArc : IIcadArc
    {
    }

    [ComImport, Guid("9518E037-4C21-4D8A-B4EB-DEB6A7632EE1"), CoClass(typeof(ZaldelixAttributeClass))]
    public interface ZaldelixAttribute : IIcadAttribute
    {
    }

    [ComImport, Guid("463E31C4-C833-4F17-871C-886D3A685512"), CoClass(typeof(ZaldelixAttributeReferenceClass))]
    public interface ZaldelixAttributeReference : IIcadAttributeReference
    {
    }

    [ComImport, Guid("9084C296-4E98-4FB6-8735-E0C62A04FF1F"), CoClass(typeof(ZaldelixAttributeReferencesClass))]
    public interface ZaldelixAttributeReferences : IIcadAttributeReferences
    {
    }

    [ComImport, Guid("DC50406A-2F1E-443F-926F-CD89B99A0D20"), CoClass(typeof(ZaldelixBlockClass))]
    public interface ZaldelixBlock : IIcadBlock
    {
    }

    [ComImport, Guid("29F47918-588B-424A-A121-B59FD30CCA6F"), CoClass(typeof(ZaldelixBlockReferenceClass))]
    public interface ZaldelixBlockReference : IIcadBlockReference
    {
    }

    [ComImport, Guid("FBC58968-5A40-423D-8EED-F3B8E68B3EF8"), CoClass(typeof(ZaldelixBlocksClass))]
    public interface ZaldelixBlocks : IIcadBlocks
    {
    }

    [ComImport, Guid("6E71D9F3-5CEB-4866-9B19-9D7ECA8321E1"), CoClass(typeof(ZaldelixCircleClass))]
    public interface ZaldelixCircle : IIcadCircle
    {
    }

    /// <summary>
    /// ZaldelixDictionaries names a CoClass and derives from IIcadDictionaries. It is a different
    /// type from ZaldelixDictionary further down, which GetExtensionDictionary returns and which
    /// has no base and no CoClass, so neither can be assigned to the other without a cast.
    /// </summary>
    [ComImport, Guid("2E552076-8ACF-4DBD-91B7-CF425F90934D"), CoClass(typeof(ZaldelixDictionariesClass))]
    public interface ZaldelixDictionaries : IIcadDictionaries
    {
    }

    [ComImport, Guid("29C1D8EB-4F48-4F96-8A27-507DBC40B8D6"), CoClass(typeof(ZaldelixDimAngularClass))]
    public interface ZaldelixDimAngular : IIcadDimAngular
    {
    }

    [ComImport, Guid("BDC072F6-A356-4759-8C83-700F21242A8D"), CoClass(typeof(ZaldelixDimDiametricClass))]
    public interface ZaldelixDimDiametric : IIcadDimDiametric
    {
    }

    [ComImport, Guid("907BC1B2-7288-4A7C-A6CB-5F6A28258CC0"), CoClass(typeof(ZaldelixDimOrdinateClass))]
    public interface ZaldelixDimOrdinate : IIcadDimOrdinate
    {
    }

    [ComImport, Guid("6D67A773-436F-45D8-A8A0-B36F2F9C4EF7"), CoClass(typeof(ZaldelixDimRadialClass))]
    public interface ZaldelixDimRadial : IIcadDimRadial
    {
    }

    [ComImport, Guid("2C5AB771-9271-4F1F-91BC-0E69F5633747"), CoClass(typeof(ZaldelixDimRotatedClass))]
    public interface ZaldelixDimRotated : IIcadDimRotated
    {
    }

    /// <summary>
    /// Named DimStyle but derived from IIcadDimensionStyle; ZaldelixDimStyles below follows the
    /// same spelling with IIcadDimensionStyles.
    /// </summary>
    [ComImport, Guid("26C2DB96-E055-4841-AEB2-2B8E17BA9D27"), CoClass(typeof(ZaldelixDimStyleClass))]
    public interface ZaldelixDimStyle : IIcadDimensionStyle
    {
    }

    [ComImport, Guid("5DD8FAC1-86F8-420B-879F-5B52552C39E8"), CoClass(typeof(ZaldelixDimStylesClass))]
    public interface ZaldelixDimStyles : IIcadDimensionStyles
    {
    }

    [ComImport, Guid("FE830D6D-E8D9-4F44-9243-07BA3783B5F4"), CoClass(typeof(ZaldelixDimensionClass))]
    public interface ZaldelixDimension : IIcadDimension
    {
    }

    /// <summary>
    /// Besides IIcadDocument it derives from the document event interface, so the document events
    /// are reachable through the ZaldelixDocument that the application's ActiveDocument returns.
    /// </summary>
    [ComImport, Guid("E06AA0C6-AE52-42AC-9E48-37CB38E3C338"), CoClass(typeof(ZaldelixDocumentClass))]
    public interface ZaldelixDocument : IIcadDocument, _EIcadDocument_Event
    {
    }

    [ComImport, Guid("2D086CB1-D839-4EE0-91EA-038296D78E85"), CoClass(typeof(ZaldelixDocumentsClass))]
    public interface ZaldelixDocuments : IIcadDocuments
    {
    }

    [ComImport, Guid("C7950CD7-04FD-4C1A-BC7F-E57C21C4F79C"), CoClass(typeof(ZaldelixEllipseClass))]
    public interface ZaldelixEllipse : IIcadEllipse
    {
    }

    /// <summary>
    /// Copy, Mirror and Mirror3D on the arc return this type, so their results expose only
    /// IIcadEntity members until cast to a more specific interface. A cast to the wrong one throws
    /// InvalidCastException at runtime, because the COM object is queried for that interface's Guid
    /// and refuses it.
    /// </summary>
    [ComImport, Guid("39464FEC-D503-40DB-91C1-F08D7E2A1EA9"), CoClass(typeof(ZaldelixEntityClass))]
    public interface ZaldelixEntity : IIcadEntity
    {
    }

    [ComImport, Guid("881A2B5B-CFFB-4AFD-B9E4-EA6D7BD4742B"), CoClass(typeof(ZaldelixExternalReferenceClass))]
    public interface ZaldelixExternalReference : IIcadExternalReference
    {
    }

    [ComImport, Guid("BBF13D76-E14B-49A9-9BC1-BCABE07AA22E"), CoClass(typeof(ZaldelixGroupClass))]
    public interface ZaldelixGroup : IIcadGroup
    {
    }

    [ComImport, Guid("34FC8DFC-0BFE-4A38-B3C2-317D937DDFE0"), CoClass(typeof(ZaldelixGroupsClass))]
    public interface ZaldelixGroups : IIcadGroups
    {
    }

    [ComImport, Guid("D24F5226-AF35-4912-923B-8F42878B137D"), CoClass(typeof(ZaldelixHatchClass))]
    public interface ZaldelixHatch : IIcadHatch
    {
    }

    [ComImport, Guid("DD5BA17D-78DE-42F4-8F35-3691F9918AF1"), CoClass(typeof(ZaldelixHyperlinkClass))]
    public interface ZaldelixHyperlink : IIcadHyperlink
    {
    }

    [ComImport, Guid("E7058536-7263-46AA-996C-F65C08278BE8"), CoClass(typeof(ZaldelixHyperlinksClass))]
    public interface ZaldelixHyperlinks : IIcadHyperlinks
    {
    }

    /// <summary>
    /// The base is IIcadLightWeightPolyline, although the interface name shortens it; keep the base
    /// as it is declared.
    /// </summary>
    [ComImport, Guid("7E51115B-677E-40FA-B742-F3F3BF026938"), CoClass(typeof(ZaldelixLWPolylineClass))]
    public interface ZaldelixLWPolyline : IIcadLightWeightPolyline
    {
    }

    [ComImport, Guid("63AC921C-1D1F-469F-924E-4A09850ED557"), CoClass(typeof(ZaldelixLayerClass))]
    public interface ZaldelixLayer : IIcadLayer
    {
    }

    /// <summary>
    /// Unlike its neighbours it has no CoClass, so new ZaldelixLeader() does not compile; an
    /// instance has to come from casting an object that some call returns.
    /// </summary>
    [ComImport, Guid("E4713C54-79A4-43F0-97DE-635B58E8E6F6")]
    public interface ZaldelixLeader : IIcadLeader
    {
    }

    [ComImport, Guid("BC588F02-D96A-42BC-BE0D-A704CE0AB2AD"), CoClass(typeof(ZaldelixLibraryClass))]
    public interface ZaldelixLibrary : IIcadLibrary
    {
    }

    [ComImport, Guid("3ED85EAE-7190-4932-8463-801F3258E5A2"), CoClass(typeof(ZaldelixLineClass))]
    public interface ZaldelixLine : IIcadLine
    {
    }

    [ComImport, Guid("B3E88AB5-D0D4-4EE3-9EE3-0682F4CD89F8"), CoClass(typeof(ZaldelixLinetypeClass))]
    public interface ZaldelixLinetype : IIcadLinetype
    {
    }

    [ComImport, Guid("CC51844A-A7E8-4D6A-8AB2-E6D84F7DD78C"), CoClass(typeof(ZaldelixLinetypesClass))]
    public interface ZaldelixLinetypes : IIcadLinetypes
    {
    }

    [ComImport, Guid("FF1E8810-A417-4D9A-80D4-8DB5FBADCEBE"), CoClass(typeof(ZaldelixMLineClass))]
    public interface ZaldelixMLine : IIcadMLine
    {
    }

    [ComImport, Guid("5815CCDC-31AC-4234-AD52-C1078FE17842"), CoClass(typeof(ZaldelixMTextClass))]
    public interface ZaldelixMText : IIcadMText
    {
    }

    /// <summary>
    /// TransformBy on the arc takes this type, and because the CoClass names ZaldelixMatrixClass, a
    /// caller can build one with new before passing it in.
    /// </summary>
    [ComImport, Guid("D4E7FB2C-E73F-43B5-87C8-E65E42710632"), CoClass(typeof(ZaldelixMatrixClass))]
    public interface ZaldelixMatrix : IIcadMatrix
    {
    }

    [ComImport, Guid("467EF999-CDE6-4093-8253-44E0E2A7355B"), CoClass(typeof(ZaldelixOleClass))]
    public interface ZaldelixOle : IIcadOle
    {
    }

    [ComImport, Guid("C4885E73-7C9B-41FB-8E46-DA560C9934E3"), CoClass(typeof(ZaldelixPViewportClass))]
    public interface ZaldelixPViewport : IIcadPViewport
    {
    }

    [ComImport, Guid("195C4B04-05D9-45BF-8AF6-61C929B44EB5"), CoClass(typeof(ZaldelixPaperSpaceClass))]
    public interface ZaldelixPaperSpace : IIcadPaperSpace
    {
    }

    [ComImport, Guid("9CA2C5C3-E22E-46A6-91C2-DF5EC12E3DBC"), CoClass(typeof(ZaldelixPlotClass))]
    public interface ZaldelixPlot : IIcadPlot
    {
    }

    [ComImport, Guid("4608DBA8-E313-419E-88F9-5C4573CD16BC"), CoClass(typeof(ZaldelixPlotConfigurationClass))]
    public interface ZaldelixPlotConfiguration : IIcadPlotConfiguration
    {
    }

    [ComImport, Guid("FD30B56D-76AD-445F-BFF4-C257B45AC01F"), CoClass(typeof(ZaldelixPlotConfigurationsClass))]
    public interface ZaldelixPlotConfigurations : IIcadPlotConfigurations
    {
    }

    [ComImport, Guid("E7DB2DCF-7B70-4E1C-98F6-6A5EE01FB69C"), CoClass(typeof(ZaldelixPlotManagerClass))]
    public interface ZaldelixPlotManager : IIcadPlotManager
    {
    }

    [ComImport, Guid("6F0EAE96-C763-4624-8410-817B81F57247"), CoClass(typeof(ZaldelixPlotPropertiesClass))]
    public interface ZaldelixPlotProperties : IIcadPlotProperties
    {
    }

    /// <summary>
    /// ZoomCenter, ZoomWindow, Move, Rotate, Mirror and GetBoundingBox all take this type.
    /// GetBoundingBox passes it by reference, so after that call the variables can hold objects the
    /// application wrote back rather than the ones created here with new.
    /// </summary>
    [ComImport, Guid("3D2263C3-D8F9-4EDB-8D85-7073777D475E"), CoClass(typeof(ZaldelixPointClass))]
    public interface ZaldelixPoint : IIcadPoint
    {
    }

    [ComImport, Guid("022EB9AC-A613-464B-B02D-1F1223C1432A"), CoClass(typeof(ZaldelixPointEntityClass))]
    public interface ZaldelixPointEntity : IIcadPointEntity
    {
    }

    /// <summary>
    /// IntersectWith returns this type, so intersection results arrive as a ZaldelixPoints object
    /// rather than as an array.
    /// </summary>
    [ComImport, Guid("63E10984-15DB-4C67-A2B8-A9E8A959C552"), CoClass(typeof(ZaldelixPointsClass))]
    public interface ZaldelixPoints : IIcadPoints
    {
    }

    [ComImport, Guid("4FCE1D7F-A9EE-405D-991A-9795B77A093D"), CoClass(typeof(ZaldelixPolyfaceMeshClass))]
    public interface ZaldelixPolyfaceMesh : IIcadPolyfaceMesh
    {
    }

    [ComImport, Guid("2DCCFFD6-C294-4834-997C-CBC66C0AA702"), CoClass(typeof(ZaldelixPolygonMeshClass))]
    public interface ZaldelixPolygonMesh : IIcadPolygonMesh
    {
    }

    [ComImport, Guid("73D288D2-E384-4EE5-BE0D-08A8E899076B"), CoClass(typeof(ZaldelixPolylineClass))]
    public interface ZaldelixPolyline : IIcadPolyline
    {
    }

    [ComImport, Guid("CD2280F5-4070-4A38-8386-7525E7649898"), CoClass(typeof(ZaldelixRasterImageClass))]
    public interface ZaldelixRasterImage : IIcadRasterImage
    {
    }

    [ComImport, Guid("45E08568-B158-45E4-9081-AAF1EBD4C629"), CoClass(typeof(ZaldelixRayClass))]
    public interface ZaldelixRay : IIcadRay
    {
    }

    [ComImport, Guid("19F8829C-3DA1-4507-B7A7-AE4CE06ED159"), CoClass(typeof(ZaldelixRegionClass))]
    public interface ZaldelixRegion : IIcadRegion
    {
    }

    [ComImport, Guid("13802931-7001-408C-BD98-9533037D73C1"), CoClass(typeof(ZaldelixRegisteredApplicationClass))]
    public interface ZaldelixRegisteredApplication : IIcadRegisteredApplication
    {
    }

    [ComImport, Guid("FEE03089-AF0C-4665-A40B-E10A2825A0BA"), CoClass(typeof(ZaldelixRegisteredApplicationsClass))]
    public interface ZaldelixRegisteredApplications : IIcadRegisteredApplications
    {
    }

    /// <summary>
    /// It has no CoClass, so it cannot be created with new; ArrayPolar, ArrayRectangular and Offset
    /// on the arc return it.
    /// </summary>
    [ComImport, Guid("3048CAED-4DF9-437E-91A7-C044E690A236")]
    public interface ZaldelixSelectionSet : IIcadSelectionSet
    {
    }

    /// <summary>
    /// It also has no CoClass and so cannot be created with new; all of its members come from
    /// IIcadSelectionSets.
    /// </summary>
    [ComImport, Guid("CA23CDD4-9E1A-4CE3-9790-88572C9837E7")]
    public interface ZaldelixSelectionSets : IIcadSelectionSets
    {
    }

    /// <summary>
    /// It is declared without a CoClass, like ZaldelixLeader; only a cast from a returned object
    /// yields this type.
    /// </summary>
    [ComImport, Guid("E0987FB4-4617-4C9D-B663-6296769D6FF6")]
    public interface ZaldelixShape : IIcadShape
    {
    }

    /// <summary>
    /// It has no CoClass either, so code that needs a text object has to obtain one from another
    /// call and cast it.
    /// </summary>
    [ComImport, Guid("3C0659AD-8ECF-4713-8DC7-005E48182D6A")]
    public interface ZaldelixText : IIcadText
    {
    }

    [ComImport, Guid("B61F174A-E6E1-4652-80A9-04BECF69BF39"), CoClass(typeof(ZaldelixTextStyleClass))]
    public interface ZaldelixTextStyle : IIcadTextStyle
    {
    }

    [ComImport, Guid("70A444D4-7008-4878-BFAF-8091E7C0A9D7"), CoClass(typeof(ZaldelixTextStylesClass))]
    public interface ZaldelixTextStyles : IIcadTextStyles
    {
    }

    [ComImport, Guid("41C7A5DB-AA73-4AB6-8CC6-65ED35BB946B"), CoClass(typeof(ZaldelixToleranceClass))]
    public interface ZaldelixTolerance : IIcadTolerance
    {
    }

    [ComImport, Guid("7441164A-0A3E-4032-9660-4EFE785C26F3"), CoClass(typeof(ZaldelixTraceClass))]
    public interface ZaldelixTrace : IIcadTrace
    {
    }

    /// <summary>
    /// The base is IIcadUserCoordSystem, and the plural ZaldelixUCSs below pairs with
    /// IIcadUserCoordSystems.
    /// </summary>
    [ComImport, Guid("82C016BD-19DA-42F6-8318-A74A75ECE717"), CoClass(typeof(ZaldelixUCSClass))]
    public interface ZaldelixUCS : IIcadUserCoordSystem
    {
    }

    [ComImport, Guid("1FC7D0DA-BD43-46AB-9B4A-B2370B538084"), CoClass(typeof(ZaldelixUCSsClass))]
    public interface ZaldelixUCSs : IIcadUserCoordSystems
    {
    }

    [ComImport, Guid("BE7F27D1-4AF9-4C60-82E0-47D390F5BFD5"), CoClass(typeof(ZaldelixUtilityClass))]
    public interface ZaldelixUtility : IIcadUtility
    {
    }

    [ComImport, Guid("534CD515-209F-40B1-A474-C32E51430F72"), CoClass(typeof(ZaldelixViewClass))]
    public interface ZaldelixView : IIcadView
    {
    }

    [ComImport, Guid("B2769E9C-8673-4CAC-9982-3030F563E1A2"), CoClass(typeof(ZaldelixViewportClass))]
    public interface ZaldelixViewport : IIcadViewport
    {
    }

    [ComImport, Guid("7F1937A4-424D-450C-96C4-35B8FA381934"), CoClass(typeof(ZaldelixViewportsClass))]
    public interface ZaldelixViewports : IIcadViewports
    {
    }

    [ComImport, Guid("EB5089D8-FA17-461D-B409-6A8D37F90636"), CoClass(typeof(ZaldelixViewsClass))]
    public interface ZaldelixViews : IIcadViews
    {
    }

    [ComImport, Guid("4A511840-D68E-4D52-9F2A-110116CACF33"), CoClass(typeof(ZaldelixWindowClass))]
    public interface ZaldelixWindow : IIcadWindow
    {
    }

    [ComImport, Guid("F9CDD7C0-63C1-4F1D-B67B-53A711A13671"), CoClass(typeof(ZaldelixWindowsClass))]
    public interface ZaldelixWindows : IIcadWindows
    {
    }

    [ComImport, Guid("C4B3B4E4-6268-4D14-BAEB-D284356D0691"), CoClass(typeof(ZaldelixXRecordClass))]
    public interface ZaldelixXRecord : IIcadXRecord
    {
    }

    [ComImport, Guid("7ADB8B01-2482-4E49-9FB8-04A8C323D0B5"), CoClass(typeof(ZaldelixXlineClass))]
    public interface ZaldelixXline : IIcadXline
    {
    }

    /// <summary>
    /// Objects whose interfaces are not in the type library sources here. Each declares only what
    /// callers in this solution call through it, under a new Guid.
    /// </summary>
    [ComImport, Guid("50EEB1EC-0837-4A99-9723-2EB8E45BFEA3"), TypeLibType((short)4160)]
    public interface ZaldelixDictionary
    {
    }

    /// <summary>
    /// With no members and no base, a reference of this type supports no calls of its own; only a
    /// cast to another interface, which queries the object for that interface, reaches any member.
    /// </summary>
    [ComImport, Guid("57723530-AF03-4850-B3DF-C475C800740A"), TypeLibType((short)4160)]
    public interface ZaldelixDim3PointAngular
    {
    }

    /// <summary>
    /// It has the same shape as the entry above: nothing to call and no CoClass, so new is not
    /// available.
    /// </summary>
    [ComImport, Guid("459D002B-51EE-47E7-B10C-286A33631D91"), TypeLibType((short)4160)]
    public interface ZaldelixDimAligned
    {
    }

    [ComImport, Guid("21BD0969-88E1-498A-BFC8-FBD8DD797F3F"), TypeLibType((short)4160)]
    public interface ZaldelixSolid
    {
    }

    [ComImport, Guid("136C50E0-5515-48F0-BB66-F747E78FE65A"), TypeLibType((short)4160)]
    public interface ZaldelixSpline
    {
    }

    /// <summary>
    /// GetAcadState on the application returns this type. Because it declares nothing, the returned
    /// object has to be cast or reached through dynamic before any of its state can be read.
    /// </summary>
    [ComImport, Guid("13BE32CE-F2F2-4B2B-8865-68F4B7ABF430"), TypeLibType((short)4160)]
    public interface ZaldelixState
    {
    }

    /// <summary>
    /// It is declared like the other memberless entries; since it has no CoClass, code cannot
    /// create one with new.
    /// </summary>
    [ComImport, Guid("21EE5EC0-39D0-4948-B9E7-F7AEC374C880"), TypeLibType((short)4160)]
    public interface ZaldelixVector
    {
    }
}
