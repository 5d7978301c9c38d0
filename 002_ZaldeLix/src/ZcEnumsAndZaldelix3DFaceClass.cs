/*
 * Declares integer-valued option sets used by calls into a COM component, plus a COM-imported
 * class whose methods all run outside managed code. Each enum member crosses the COM boundary as
 * its plain integer, so its number, not its name, is what the native side receives. Members
 * without explicit values are numbered from 0 in declaration order, so inserting or reordering
 * them shifts every later value. Zaldelix3DFaceClass takes some of these enums as parameters, such
 * as ZcIntersectOptions in IntersectWith.
 */
namespace ZaldeLix
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The named steps are 0 to 3, 6 and 7, with the "none" case at 9. The values 4, 5 and 8 have
    /// no name. This is numerically parallel to ZcScrollFlagsY: Left and Up are both 0, and ToRight
    /// and ToBottom are both 7.
    /// </summary>
    public enum ZcScrollFlagsX
    {
        zcScrollNoneX = 9,
        zcScrollLeft = 0,
        zcScrollLeftPage = 2,
        zcScrollRight = 1,
        zcScrollRightPage = 3,
        zcScrollToLeft = 6,
        zcScrollToRight = 7
    }

    /// <summary>
    /// Holds the same numbers as ZcScrollFlagsX, so a value can be cast between the two enums
    /// without changing it.
    /// </summary>
    public enum ZcScrollFlagsY
    {
        zcScrollNoneY = 9,
        zcScrollUp = 0,
        zcScrollUpPage = 2,
        zcScrollDown = 1,
        zcScrollDownPage = 3,
        zcScrollToTop = 6,
        zcScrollToBottom = 7
    }

    /// <summary>
    /// Because of ComImport, the runtime creates and binds this type to the COM class with the
    /// given GUID. ClassInterfaceType.None means no class interface is generated, so callers reach
    /// the members through the implemented interfaces.
    /// </summary>
    [ComImport, Guid("04615058-5BA9-4627-AE9A-C43D6939D6F2"), ClassInterface(ClassInterfaceType.None)]
    public class Zaldelix3DFaceClass : IIcad3DFace, Zaldelix3DFace
    {
        /// <summary>
        /// Each extern InternalCall member has no managed body; the runtime forwards the call to
        /// the COM object. The DispId identifies the member for late-bound IDispatch calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020005)]
        public virtual extern int _handitem();
        /// <summary>
        /// TypeArray and DataArray are marshalled as VARIANTs in both directions, so the caller
        /// passes variables that the native call fills for the named application.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020006)]
        public virtual extern void GetXData([In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object TypeArray, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object DataArray);
        /// <summary>
        /// Takes no application name. The application and its values travel inside the two VARIANT
        /// arrays, in the same shape that GetXData returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020007)]
        public virtual extern void SetXData([In, MarshalAs(UnmanagedType.Struct)] object TypeArray, [In, MarshalAs(UnmanagedType.Struct)] object DataArray);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020008)]
        public virtual extern void Delete();
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000a)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
        /// <summary>
        /// RotateObjects defaults to true when a C# caller omits it. The new objects come back as a
        /// selection set, not as a single entity.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayPolar([In] int NumberOfObjects, [In] double IncludedAngle, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [In] bool RotateObjects = true);
        /// <summary>
        /// GapBetweenLevels is marked Optional, so C# callers may leave it out, while the other
        /// five arguments are required.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030010)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayRectangular([In] int NumberOfRows, [In] int NumberOfColumns, [In] int NumberOfLevels, [In] double GapBetweenRows, [In] double GapBetweenColumns, [In, Optional] double GapBetweenLevels);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030011)]
        public virtual extern ZaldelixEntity Copy();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030012)]
        public virtual extern void Erase();
        /// <summary>
        /// Both points are passed by reference as in/out interfaces, so the caller reads the box
        /// corners from the variables it passed in after the call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030013)]
        public virtual extern void GetBoundingBox([In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [In, Out, MarshalAs(UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030014)]
        public virtual extern void Highlight([In] bool HighlightFlag);
        /// <summary>
        /// The other entity is marshalled as a plain IDispatch, so any automation object can be
        /// passed. Option selects which side may be extended, using ZcIntersectOptions.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030015)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixPoints IntersectWith([In, MarshalAs(UnmanagedType.IDispatch)] object IntersectingObject, [In] ZcIntersectOptions Option);
        /// <summary>
        /// MakeCopy defaults to true, and the returned entity is the mirrored result. Mirror3D
        /// below takes a third point and has the same default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030016)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] bool MakeCopy = true);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030017)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point3, [In] bool MakeCopy = true);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030018)]
        public virtual extern void Move([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030019)]
        public virtual extern void Rotate([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001a)]
        public virtual extern void Rotate3D([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2, [In] double RotationAngle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001b)]
        public virtual extern void ScaleEntity([In, MarshalAs(UnmanagedType.Interface)] ZaldelixPoint BasePoint, [In] double ScaleFactor);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001c)]
        public virtual extern void TransformBy([In, MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001d)]
        public virtual extern void Update();
        /// <summary>
        /// Index selects which edge of the face to query. SetInvisibleEdge uses the same index to
        /// change that edge's state.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6004000c)]
        public virtual extern bool GetInvisibleEdge([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6004000d)]
        public virtual extern void SetInvisibleEdge([In] int Index, [In] bool State);
    }
    public enum ZcHatchStyle
    {
        zcHatchStyleNormal = 0,
        zcHatchStyleOuter = 1,
        zcHatchStyleIgnore = 2
    }

    public enum ZcHatchType
    {
        zcHatchPatternTypeUserDefined = 0,
        zcHatchPatternTypePreDefined = 1,
        zcHatchPatternTypeCustomDefined = 2
    }

    public enum ZcLeaderType
    {
        zcLineNoArrow = 0,
        zcSplineNoArrow = 1,
        zcLineWithArrow = 2,
        zcSplineWithArrow = 3
    }

    /// <summary>
    /// Each non-negative member's name spells its value with three digits, for example zcLnWt025 =
    /// 25 and zcLnWt211 = 211. The three negative values stand for settings taken from elsewhere,
    /// so they sort below every numeric weight.
    /// </summary>
    public enum ZcLineWeight
    {
        zcLnWt000 = 0,
        zcLnWt005 = 5,
        zcLnWt009 = 9,
        zcLnWt013 = 13,
        zcLnWt015 = 15,
        zcLnWt018 = 18,
        zcLnWt020 = 20,
        zcLnWt025 = 25,
        zcLnWt030 = 30,
        zcLnWt035 = 35,
        zcLnWt040 = 40,
        zcLnWt050 = 50,
        zcLnWt053 = 53,
        zcLnWt060 = 60,
        zcLnWt070 = 70,
        zcLnWt080 = 80,
        zcLnWt090 = 90,
        zcLnWt100 = 100,
        zcLnWt106 = 106,
        zcLnWt120 = 120,
        zcLnWt140 = 140,
        zcLnWt158 = 158,
        zcLnWt200 = 200,
        zcLnWt211 = 211,
        zcLnWtByLayer = -1,
        zcLnWtByBlock = -2,
        zcLnWtByLwDefault = -3
    }

    /// <summary>
    /// Its members have implicit values: zcTop = 0, zcZero = 1 and zcBottom = 2.
    /// </summary>
    [Guid("38087650-34AD-4D6F-B3B0-ACBF3562A39A")]
    public enum ZcMLineJustification
    {
        zcTop,
        zcZero,
        zcBottom
    }

    /// <summary>
    /// Every member except zcOsnapNone is a distinct power of two, so modes can be OR-ed together.
    /// There is no Flags attribute, so ToString on a combination prints a number instead of a list
    /// of names.
    /// </summary>
    public enum ZcObjectSnapMode
    {
        zcOsnapNone = 0,
        zcOsnapEnd = 1,
        zcOsnapMid = 2,
        zcOsnapCenter = 4,
        zcOsnapNode = 8,
        zcOsnapQuadrant = 16,
        zcOsnapIntersection = 32,
        zcOsnapInsert = 64,
        zcOsnapPerpendicular = 128,
        zcOsnapTangent = 256,
        zcOsnapNear = 512,
        zcOsnapQuick = 1024,
        zcOsnapPlanViewIntersection = 2048,
        zcOsnapPoint = 4096
    }

    public enum ZcOlePlotQuality
    {
        zcOPQMonochrome = 0,
        zcOPQLowGraphics = 1,
        zcOPQHighGraphics = 2
    }

    /// <summary>
    /// Numbering starts at 1, so default(ZcOleType), which is 0, matches no named member.
    /// ZcWindowState and ZcLineSpacingStyle behave the same way.
    /// </summary>
    public enum ZcOleType
    {
        zcOTLink = 1,
        zcOTEmbedded = 2,
        zcOTStatic = 3
    }

    /// <summary>
    /// The values are implicitly 0 to 5 in order, for example zcWindow = 4 and zcLayout = 5.
    /// </summary>
    public enum ZcPlotType
    {
        zcDisplay,
        zcExtents,
        zcLimits,
        zcView,
        zcWindow,
        zcLayout
    }

    public enum ZcPolylineType
    {
        zcSimplePoly = 0,
        zcFitCurvePoly = 1,
        zcQuadSplinePoly = 2,
        zcCubicSplinePoly = 3
    }

    public enum ZcPreviewMode
    {
        zcPartialPreview,
        zcFullPreview
    }

    /// <summary>
    /// The values are implicitly 0 to 4 in order, so zcPAWindow = 4.
    /// </summary>
    [Guid("A46534F0-4695-4199-BE31-A8D7E980C7EC")]
    public enum ZcPrintArea
    {
        zcPACurrentView,
        zcPASavedView,
        zcPAExtents,
        zcPALimits,
        zcPAWindow
    }

    /// <summary>
    /// Several names share a value: zcNative, zc2004_dwg and zcR18_dwg are all 0x18 (24), and
    /// zc2000_dwg equals zcR15_dwg (12). Converting such a value back to a name with ToString
    /// returns only one of them, so compare by value, not by name.
    /// </summary>
    public enum ZcSaveAsType
    {
        zcUnknown = -1,
        zcNative = 0x18,
        zcR12_dxf = 1,
        zcR13_dwg = 4,
        zcR13_dxf = 5,
        zcR14_dwg = 8,
        zcR14_dxf = 9,
        zc2000_dwg = 12,
        zc2000_dxf = 13,
        zc2000_Template = 14,
        zcR15_dwg = 12,
        zcR15_dxf = 13,
        zcR15_Template = 14,
        zc2004_dwg = 0x18,
        zc2004_dxf = 0x19,
        zc2004_Template = 0x1a,
        zcR18_dwg = 0x18,
        zcR18_dxf = 0x19,
        zcR18_Template = 0x1a,
        zc2007_dwg = 0x24,
        zc2007_dxf = 0x25,
        zc2007_Template = 0x26
    }

    /// <summary>
    /// The members are implicitly numbered 0 to 12, for example zcSelectionSetCrossingWindow = 6
    /// and zcSelectionSetFence = 12.
    /// </summary>
    public enum ZcSelectionSetType
    {
        zcSelectionSetCrossingPolygon,
        zcSelectionSetOutsidePolygon,
        zcSelectionSetInsidePolygon,
        zcSelectionSetCrossingCircle,
        zcSelectionSetOutsideCircle,
        zcSelectionSetInsideCircle,
        zcSelectionSetCrossingWindow,
        zcSelectionSetOutsideWindow,
        zcSelectionSetInsideWindow,
        zcSelectionSetPrevious,
        zcSelectionSetLast,
        zcSelectionSetAll,
        zcSelectionSetFence
    }

    public enum ZcTextFontStyle
    {
        zcFontRegular = 0,
        zcFontItalic = 1,
        zcFontBold = 2,
        zcFontBoldItalic = 3
    }

    /// <summary>
    /// The named flags are 2 and 4, so combining them gives 6 (backward and upside down), and 0
    /// means neither.
    /// </summary>
    public enum ZcTextGenerationFlag
    {
        zcTextFlagNormal = 0,
        zcTextFlagBackward = 2,
        zcTextFlagUpsideDown = 4
    }

    /// <summary>
    /// The members are single bits, 1 through 0x80, with 0x10 unnamed, so they can be OR-ed. For
    /// example, zcNoZero | zcNoNegative is 6.
    /// </summary>
    public enum ZcUserInputType
    {
        zcNoNull = 1,
        zcNoZero = 2,
        zcNoNegative = 4,
        zcNoLimitsCheck = 8,
        zcUseDashedLines = 0x20,
        zcNoZ = 0x40,
        zcNoRestrictions = 0x80
    }

    /// <summary>
    /// Apart from zcViewModeNormal (0), each member is its own bit, so several modes can be set at
    /// once in one value.
    /// </summary>
    public enum ZcViewMode
    {
        zcViewModeNormal = 0,
        zcViewModePerspectiveOn = 1,
        zcViewModeFrontClippingOn = 2,
        zcViewModeBackClippingOn = 4,
        zcViewModeUCSFollowOn = 8
    }

    /// <summary>
    /// The values are explicit and run 0 to 8 without gaps.
    /// </summary>
    public enum ZcViewportSplitType
    {
        zcViewport2Horizontal = 0,
        zcViewport2Vertical = 1,
        zcViewport3Left = 2,
        zcViewport3Right = 3,
        zcViewport3Horizontal = 4,
        zcViewport3Vertical = 5,
        zcViewport3Above = 6,
        zcViewport3Below = 7,
        zcViewport4 = 8
    }

    public enum ZcWhichViewport
    {
        zcActiveViewport,
        zcAllViewports
    }

    public enum ZcWindowState
    {
        zcNorm = 1,
        zcMin = 2,
        zcMax = 3
    }

    public enum ZcZoomScale
    {
        zcZoomScaledAbsolute,
        zcZoomScaledRelative,
        zcZoomScaledRelativePSpace
    }

    [Guid("65786E03-E163-4FB9-8C2F-A6BA42C14E70")]
    public enum ZcOrientation
    {
        zcPortrait,
        zcLandscape
    }

    /// <summary>
    /// The members are implicitly numbered from zcScaleToFit = 0, which makes zc1ft_1ft 15, zc1_1
    /// 16 and zc1000_1 32. Adding a member anywhere but the end would change the number sent for
    /// every scale after it.
    /// </summary>
    public enum ZcPlotScale
    {
        zcScaleToFit,
        zc1_128in_1ft,
        zc1_64in_1ft,
        zc1_32in_1ft,
        zc1_16in_1ft,
        zc3_32in_1ft,
        zc1_8in_1ft,
        zc3_16in_1ft,
        zc1_4in_1ft,
        zc3_8in_1ft,
        zc1_2in_1ft,
        zc3_4in_1ft,
        zc1in_1ft,
        zc3in_1ft,
        zc6in_1ft,
        zc1ft_1ft,
        zc1_1,
        zc1_2,
        zc1_4,
        zc1_8,
        zc1_10,
        zc1_16,
        zc1_20,
        zc1_30,
        zc1_40,
        zc1_50,
        zc1_100,
        zc2_1,
        zc4_1,
        zc8_1,
        zc10_1,
        zc100_1,
        zc1000_1
    }

    /// <summary>
    /// The values are 0 to 3, one step for each quarter turn named in the member.
    /// </summary>
    [Guid("B01E54F4-514B-41AC-BB9A-55A7D4B099D3")]
    public enum ZcPlotRotation
    {
        zc0degrees = 0,
        zc90degrees = 1,
        zc180degrees = 2,
        zc270degrees = 3
    }

    public enum ZcVerticalAlignment
    {
        zcVerticalAlignmentBaseline,
        zcVerticalAlignmentBottom,
        zcVerticalAlignmentMiddle,
        zcVerticalAlignmentTop
    }

    /// <summary>
    /// Implicit values run from zcHorizontalAlignmentLeft = 0 to zcHorizontalAlignmentFit = 5.
    /// </summary>
    public enum ZcHorizontalAlignment
    {
        zcHorizontalAlignmentLeft,
        zcHorizontalAlignmentCenter,
        zcHorizontalAlignmentRight,
        zcHorizontalAlignmentAligned,
        zcHorizontalAlignmentMiddle,
        zcHorizontalAlignmentFit
    }

    /// <summary>
    /// zcExtendBoth (3) equals zcExtendThisEntity | zcExtendOtherEntity (1 | 2) numerically, so the
    /// value can be tested bit by bit.
    /// </summary>
    public enum ZcIntersectOptions
    {
        zcExtendNone = 0,
        zcExtendThisEntity = 1,
        zcExtendOtherEntity = 2,
        zcExtendBoth = 3
    }

    public enum ZcLineSpacingStyle
    {
        zcLineSpacingStyleAtLeast = 1,
        zcLineSpacingStyleExactly = 2
    }

    public enum ZcPlotPaperUnits
    {
        zcInches,
        zcMillimeters
    }

    public enum ZcPMSpace
    {
        zcModelSpace,
        zcPaperSpace
    }

    /// <summary>
    /// zcSimpleMesh is implicitly 0, followed by the explicit values 5, 6 and 8. Values 1 to 4 and
    /// 7 have no name.
    /// </summary>
    public enum ZcPolygonMeshType
    {
        zcSimpleMesh,
        zcQuadSurfaceMesh = 5,
        zcCubicSurfaceMesh = 6,
        zcBezierSurfaceMesh = 8
    }
}
