/*
 * Declares a COM-imported dual interface for a helper object that works with points, point
 * collections, vectors, matrices and a color object, all as COM interface objects. Each member is
 * an InternalCall stub, so every call goes to the COM server by DispId with the marshaling shown,
 * and no arithmetic runs in managed code. The factory methods return interface objects that the
 * distance, vector and matrix methods take as inputs. The paired Convert methods move the same
 * values between those objects and double arrays wrapped in VARIANTs. Default parameter values are
 * filled in by the C# compiler at each call site.
 */
using System;
using System.CodeDom.Compiler;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ZaldeLix {
    /// <summary>
    /// The Guid must match the interface identifier that the COM object exposes, because ComImport
    /// resolves the interface by that value.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("BC588F02-D96A-42BC-BE0D-A704CE0AB2AD")]
    public interface IIcadLibrary {
        /// <summary>
        /// Omitted coordinates become 0 at the call site, so CreatePoint() and CreatePoint(0, 0, 0)
        /// send the same three values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020202)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoint CreatePoint([In] double X1 = 0, [In] double Y1 = 0, [In] double Z1 = 0);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020203)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoints CreatePoints();
        /// <summary>
        /// Both points go in as interface pointers, and a blittable double comes back with no
        /// further marshaling.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020204)]
        double CalculateDistance([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point2);
        /// <summary>
        /// Only X2 and Y2 are required. For example, CreateVector(3, 4) sends (3, 4, 0, 0, 0, 0) in
        /// the declared parameter order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020205)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixVector CreateVector([In] double X2, [In] double Y2, [In] double Z2 = 0, [In] double X1 = 0, [In] double Y1 = 0, [In] double Z1 = 0);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020206)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixVector AddVectors([In][MarshalAs(UnmanagedType.Interface)] ZaldelixVector Vector1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixVector Vector2);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020207)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixVector SubtractVectors([In][MarshalAs(UnmanagedType.Interface)] ZaldelixVector Vector1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixVector Vector2);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020208)]
        double VectorDotProduct([In][MarshalAs(UnmanagedType.Interface)] ZaldelixVector Vector1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixVector Vector2);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020209)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixVector VectorCrossProduct([In][MarshalAs(UnmanagedType.Interface)] ZaldelixVector Vector1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixVector Vector2);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002020A)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixVector VectorScalarMultiply([In][MarshalAs(UnmanagedType.Interface)] ZaldelixVector Vector, [In] double Scale);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002020B)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixVector VectorUnitize([In][MarshalAs(UnmanagedType.Interface)] ZaldelixVector Vector);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002020C)]
        double VectorLength([In][MarshalAs(UnmanagedType.Interface)] ZaldelixVector Vector);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002020D)]
        double DistanceBetweenVectors([In][MarshalAs(UnmanagedType.Interface)] ZaldelixVector Vector1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixVector Vector2);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002020E)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixMatrix CreateIdentityMatrix();
        /// <summary>
        /// AxisStart is [Optional] and has no default, so omitting it sends null, which is
        /// marshaled as a null interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002020F)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixMatrix CreateRotationMatrix([In] double Angle, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint AxisEnd, [In][Optional][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint AxisStart);
        /// <summary>
        /// Each omitted component is sent as 0, so CreateTranslationMatrix(5) sends (5, 0, 0).
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020210)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixMatrix CreateTranslationMatrix([In] double x = 0, [In] double y = 0, [In] double z = 0);
        /// <summary>
        /// The defaults here are 1 rather than 0, so CreateScaleMatrix(2) sends (2, 1, 1), and a
        /// bare call sends (1, 1, 1).
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020211)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixMatrix CreateScaleMatrix([In] double x = 1, [In] double y = 1, [In] double z = 1);
        /// <summary>
        /// Each flag is [Optional] with no default, so an omitted flag is sent as false. For
        /// example, CreateMirrorMatrix(MirrorY: true) sends (false, true, false).
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020212)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixMatrix CreateMirrorMatrix([In][Optional] bool MirrorX, [In][Optional] bool MirrorY, [In][Optional] bool MirrorZ);
        /// <summary>
        /// The two matrices are passed in the order given. Which one takes effect first is decided
        /// on the server side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020213)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixMatrix ComposeMatrix([In][MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix1, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix2);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020214)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoint ApplyMatrix([In][MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix, [In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020215)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixMatrix InvertMatrix([In][MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        /// <summary>
        /// A managed double[] passed as object is wrapped by the interop marshaler as a VARIANT
        /// holding a SAFEARRAY. Is3DPoint is sent alongside it unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020216)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoint ConvertArrayToPoint([In][MarshalAs(UnmanagedType.Struct)] object ArrayOfDoubles, [In] bool Is3DPoint);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020217)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixPoints ConvertArrayToPoints([In][MarshalAs(UnmanagedType.Struct)] object ArrayOfDoubles, [In] bool Is3DPoint);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020218)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixVector ConvertArrayToVector([In][MarshalAs(UnmanagedType.Struct)] object ArrayOfDoubles, [In] bool Is3DVector);
        /// <summary>
        /// No managed code checks the array's length or element type; the VARIANT reaches the
        /// server as-is.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020219)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixMatrix ConvertArrayToMatrix([In][MarshalAs(UnmanagedType.Struct)] object ArrayOf16Doubles);
        /// <summary>
        /// The result arrives as a VARIANT unwrapped to object, so callers must cast it to the
        /// array type the server returns before indexing it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002021A)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object ConvertPointToArray([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoint Point, [In] bool Is3DPoint);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002021B)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object ConvertPointsToArray([In][MarshalAs(UnmanagedType.Interface)] ZaldelixPoints Points, [In] bool Is3DPoint);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002021C)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object ConvertVectorToArray([In][MarshalAs(UnmanagedType.Interface)] ZaldelixVector Vector, [In] bool Is3DVector);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002021D)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object ConvertMatrixToArray([In][MarshalAs(UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        /// <summary>
        /// Takes no arguments and returns a new interface reference for the color object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002021E)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ZaldelixAcCmColor CreateTrueColor();
    }
}
