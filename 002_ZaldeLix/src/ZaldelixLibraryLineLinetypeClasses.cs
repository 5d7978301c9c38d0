/*
 * Declares three COM-imported classes that let managed code create and call objects from a COM
 * type library. The first is a library object that builds points, vectors, matrices and colours,
 * and converts them to and from arrays. The second is a line entity with editing operations, and
 * the third is a linetype object with extended-data members. No method has a managed body: each
 * one is extern with InternalCall, so the runtime forwards the call to the COM object named by the
 * class GUID and marshals arguments as the MarshalAs attributes say. The point, points, vector and
 * matrix interfaces returned by the library class are the same types that the line's methods
 * accept, so values built by one flow into the other. All state lives in the COM objects.
 */
namespace ZaldeLix {
    /// <summary>
    /// With ComImport and this GUID, `new ZaldelixLibraryClass()` asks COM to create the class
    /// registered under that id and returns a runtime callable wrapper, not a managed object.
    /// Creation throws a COMException if no class is registered under the id. The ClassInterface
    /// value 0 is ClassInterfaceType.None, so no class interface is generated and callers reach
    /// members through IIcadLibrary or ZaldelixLibrary.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("319C3E44-3738-4F37-A0D9-4F82FFF3B20F")]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    public class ZaldelixLibraryClass : IIcadLibrary, ZaldelixLibrary {
        /// <summary>
        /// InternalCall on an extern member of a ComImport class means the runtime forwards the
        /// call to the COM object, and the returned interface pointer is wrapped for managed use.
        /// All three coordinates default to zero, so CreatePoint() sends 0, 0, 0 and CreatePoint(2,
        /// 5) sends 2, 5, 0.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixPoint CreatePoint([System.Runtime.InteropServices.InAttribute()] double X1 = 0, [System.Runtime.InteropServices.InAttribute()] double Y1 = 0, [System.Runtime.InteropServices.InAttribute()] double Z1 = 0);
        
        /// <summary>
        /// Takes no arguments and returns a ZaldelixPoints interface. This is the same type that
        /// ConvertArrayToPoints returns, ConvertPointsToArray accepts and the line's IntersectWith
        /// returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixPoints CreatePoints();
        
        /// <summary>
        /// Both points travel as COM interface pointers and the double comes back as the return
        /// value. The member has no PreserveSig, so a failing HRESULT from the COM side reaches the
        /// caller as an exception rather than as a result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        public virtual extern double CalculateDistance([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point1, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point2);
        
        /// <summary>
        /// X2 and Y2 are required and come first; Z2, X1, Y1 and Z1 all default to zero. So
        /// CreateVector(3, 4) sends 3, 4, 0, 0, 0, 0, and CreateVector(3, 4, 0, 1, 1) sends 3, 4,
        /// 0, 1, 1, 0. To set X1 without writing Z2, use a named argument such as X1: 1.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixVector CreateVector([System.Runtime.InteropServices.InAttribute()] double X2, [System.Runtime.InteropServices.InAttribute()] double Y2, [System.Runtime.InteropServices.InAttribute()] double Z2 = 0, [System.Runtime.InteropServices.InAttribute()] double X1 = 0, [System.Runtime.InteropServices.InAttribute()] double Y1 = 0, [System.Runtime.InteropServices.InAttribute()] double Z1 = 0);
        
        /// <summary>
        /// Takes two vector interfaces and returns a vector interface. Vectors from CreateVector or
        /// ConvertArrayToVector can be passed straight in, and the result can be chained into
        /// VectorLength or ConvertVectorToArray.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixVector AddVectors([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector Vector1, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector Vector2);
        
        /// <summary>
        /// The arguments are positional and reach the COM object in the order Vector1, Vector2.
        /// Swapping them at a call site changes which operand the COM side receives first.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixVector SubtractVectors([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector Vector1, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector Vector2);
        
        /// <summary>
        /// Unlike AddVectors and VectorCrossProduct, this returns a plain double, so no interface
        /// wrapper is created for the result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        public virtual extern double VectorDotProduct([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector Vector1, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector Vector2);
        
        /// <summary>
        /// The return value is marshaled as an interface, like AddVectors. Dispatch ids in this
        /// class rise by one per member, from 1610743810 to 1610743838. Late-bound callers invoke
        /// members by these ids, so changing a DispId value sends their calls to a different COM
        /// member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixVector VectorCrossProduct([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector Vector1, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector Vector2);
        
        /// <summary>
        /// Scale is a plain double passed by value beside the vector's interface pointer.
        /// VectorScalarMultiply(v, 2) sends v and 2.0, and the wrapper does no range checking on
        /// Scale.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixVector VectorScalarMultiply([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector Vector, [System.Runtime.InteropServices.InAttribute()] double Scale);
        
        /// <summary>
        /// One vector goes in and a vector interface comes out. How input the COM object cannot
        /// handle is treated is decided on the COM side, and a failing HRESULT becomes an
        /// exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixVector VectorUnitize([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector Vector);
        
        /// <summary>
        /// Returns a double by value, so the only interface marshaled is the argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        public virtual extern double VectorLength([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector Vector);
        
        /// <summary>
        /// Same shape as VectorDotProduct: two vector interfaces in, passed in the written order,
        /// and a double out.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        public virtual extern double DistanceBetweenVectors([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector Vector1, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector Vector2);
        
        /// <summary>
        /// Takes no arguments and returns a matrix interface. The result can be passed to
        /// ComposeMatrix or ApplyMatrix, or to TransformBy on the line class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixMatrix CreateIdentityMatrix();
        
        /// <summary>
        /// AxisStart has OptionalAttribute but no default value, so C# callers may leave it out and
        /// the compiler supplies the omitted value. AxisEnd is required and comes before it. Angle
        /// is a plain double whose unit is decided by the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743823)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixMatrix CreateRotationMatrix([System.Runtime.InteropServices.InAttribute()] double Angle, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint AxisEnd, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint AxisStart);
        
        /// <summary>
        /// Every component defaults to zero, so CreateTranslationMatrix(10) sends 10, 0, 0. The
        /// parameter names here are lowercase, which matters for named arguments such as y: 5.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixMatrix CreateTranslationMatrix([System.Runtime.InteropServices.InAttribute()] double x = 0, [System.Runtime.InteropServices.InAttribute()] double y = 0, [System.Runtime.InteropServices.InAttribute()] double z = 0);
        
        /// <summary>
        /// These defaults are 1 rather than 0, so CreateScaleMatrix(2) sends 2, 1, 1 and
        /// CreateScaleMatrix() sends 1, 1, 1. Zero or negative values are forwarded unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743825)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixMatrix CreateScaleMatrix([System.Runtime.InteropServices.InAttribute()] double x = 1, [System.Runtime.InteropServices.InAttribute()] double y = 1, [System.Runtime.InteropServices.InAttribute()] double z = 1);
        
        /// <summary>
        /// All three flags are Optional with no default value. For an omitted bool the C# compiler
        /// passes false, so CreateMirrorMatrix(true) sends true, false, false and
        /// CreateMirrorMatrix() sends false for all three.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixMatrix CreateMirrorMatrix([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] bool MirrorX, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] bool MirrorY, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] bool MirrorZ);
        
        /// <summary>
        /// Two matrix interfaces go in, positional as Matrix1 then Matrix2, and a new matrix
        /// interface comes back. Keep the argument order as written, since the COM side receives
        /// them in that order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743827)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixMatrix ComposeMatrix([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixMatrix Matrix1, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixMatrix Matrix2);
        
        /// <summary>
        /// The matrix is the first argument and the point the second. The result arrives as the
        /// returned point interface; Point is an in parameter, not ref, so the caller's variable is
        /// never replaced.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743828)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixPoint ApplyMatrix([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixMatrix Matrix, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point);
        
        /// <summary>
        /// One matrix goes in and a matrix interface comes out. If the COM side reports failure for
        /// input it cannot process, the caller sees an exception, not a returned value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743829)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixMatrix InvertMatrix([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        
        /// <summary>
        /// ArrayOfDoubles is typed object and marshaled as UnmanagedType.Struct, a VARIANT, so a
        /// managed double[] travels as a SAFEARRAY of doubles inside the variant. Is3DPoint is
        /// passed beside it as a plain bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743830)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixPoint ConvertArrayToPoint([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object ArrayOfDoubles, [System.Runtime.InteropServices.InAttribute()] bool Is3DPoint);
        
        /// <summary>
        /// Same argument shape and VARIANT marshaling as ConvertArrayToPoint; only the return type
        /// differs, a ZaldelixPoints collection.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743831)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixPoints ConvertArrayToPoints([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object ArrayOfDoubles, [System.Runtime.InteropServices.InAttribute()] bool Is3DPoint);
        
        /// <summary>
        /// Same pattern as ConvertArrayToPoint, with the flag named Is3DVector and a vector
        /// interface returned.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743832)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixVector ConvertArrayToVector([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object ArrayOfDoubles, [System.Runtime.InteropServices.InAttribute()] bool Is3DVector);
        
        /// <summary>
        /// Takes a single VARIANT argument; unlike the other array conversions it has no dimension
        /// flag.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743833)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixMatrix ConvertArrayToMatrix([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object ArrayOf16Doubles);
        
        /// <summary>
        /// This is the reverse direction. The return value is marshaled as a VARIANT and arrives as
        /// object, which the runtime turns into a managed array when COM returns a SAFEARRAY.
        /// Callers must cast it, and a wrong cast throws InvalidCastException.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743834)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object ConvertPointToArray([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point, [System.Runtime.InteropServices.InAttribute()] bool Is3DPoint);
        
        /// <summary>
        /// A points collection goes in and a VARIANT comes out as object, as in
        /// ConvertPointToArray, so the caller casts the result to the array type it expects.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743835)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object ConvertPointsToArray([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoints Points, [System.Runtime.InteropServices.InAttribute()] bool Is3DPoint);
        
        /// <summary>
        /// Vector counterpart of ConvertPointToArray, taking the same kind of bool flag, here named
        /// Is3DVector.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743836)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object ConvertVectorToArray([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixVector Vector, [System.Runtime.InteropServices.InAttribute()] bool Is3DVector);
        
        /// <summary>
        /// Matrix counterpart; like ConvertArrayToMatrix it takes no flag, only the matrix
        /// interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743837)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object ConvertMatrixToArray([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixMatrix Matrix);

        /// <summary>
        /// Takes no arguments and returns a ZaldelixAcCmColor interface. Its dispatch id,
        /// 1610743838, is the last in the library class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743838)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixAcCmColor CreateTrueColor();
    }
    
    /// <summary>
    /// Uses the same ComImport pattern with its own class GUID and no class interface, and its
    /// members satisfy IIcadLine and ZaldelixLine. DefaultMemberAttribute names Handle as the
    /// member that reflection and late-bound callers invoke when no member name is given.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("A64BED44-3442-443D-92CC-6F702343017B")]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    [global::System.Reflection.DefaultMemberAttribute("Handle")]
    public class ZaldelixLineClass : IIcadLine, ZaldelixLine {
        
        /// <summary>
        /// Returns an int. Dispatch ids here overlap those of the library class (1610743813 is also
        /// CreateVector's), which does not clash because each id is resolved on the dispatch
        /// interface of its own object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        public virtual extern int _handitem();
        
        /// <summary>
        /// AppName is marshaled as a BSTR. TypeArray and DataArray are ref VARIANTs marked In and
        /// Out: the caller must pass variables, their current values are sent, and after the call
        /// they hold whatever the COM object wrote back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        public virtual extern void GetXData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string AppName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object TypeArray, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object DataArray);
        
        /// <summary>
        /// Counterpart of GetXData, but both VARIANT arguments are In only, so nothing comes back
        /// through them. TypeArray is passed first and DataArray second.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        public virtual extern void SetXData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object TypeArray, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object DataArray);
        
        /// <summary>
        /// Takes and returns nothing, so a failure shows up only as an exception. It has a
        /// different dispatch id from Erase, so the two are separate COM members.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        public virtual extern void Delete();
        
        /// <summary>
        /// Takes no arguments and returns a dictionary interface, under the same dispatch id used
        /// for this member in the linetype class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
        
        /// <summary>
        /// NumberOfObjects is an int and IncludedAngle a double, and CenterPoint and PointOnAxis
        /// are required interface pointers. RotateObjects defaults to true, so a call with four
        /// arguments sends true. The result is a selection set interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809359)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayPolar([System.Runtime.InteropServices.InAttribute()] int NumberOfObjects, [System.Runtime.InteropServices.InAttribute()] double IncludedAngle, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint CenterPoint, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint PointOnAxis, [System.Runtime.InteropServices.InAttribute()] bool RotateObjects = true);
        
        /// <summary>
        /// Rows, columns and levels are ints. GapBetweenLevels is Optional with no default value,
        /// so when it is left out C# passes 0.0: ArrayRectangular(2, 3, 1, 5, 5) sends 2, 3, 1,
        /// 5.0, 5.0, 0.0.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809360)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet ArrayRectangular([System.Runtime.InteropServices.InAttribute()] int NumberOfRows, [System.Runtime.InteropServices.InAttribute()] int NumberOfColumns, [System.Runtime.InteropServices.InAttribute()] int NumberOfLevels, [System.Runtime.InteropServices.InAttribute()] double GapBetweenRows, [System.Runtime.InteropServices.InAttribute()] double GapBetweenColumns, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] double GapBetweenLevels);
        
        /// <summary>
        /// Returns the general ZaldelixEntity interface rather than ZaldelixLine. Code that needs
        /// line members must cast the result; the cast is a COM QueryInterface and throws
        /// InvalidCastException if the object does not support the interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809361)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Copy();
        
        /// <summary>
        /// Takes and returns nothing. Its dispatch id differs from Delete's, so the wrapper treats
        /// them as unrelated COM members.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809362)]
        public virtual extern void Erase();
        
        /// <summary>
        /// MinPoint and MaxPoint are ref interface parameters marked In and Out. The caller passes
        /// variables whose current values are sent, and after the call reads the point interfaces
        /// the COM object wrote back into them.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809363)]
        public virtual extern void GetBoundingBox([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref ZaldelixPoint MinPoint, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref ZaldelixPoint MaxPoint);
        
        /// <summary>
        /// A bool with no MarshalAs on a COM call is marshaled as a VARIANT_BOOL, so true and false
        /// travel as COM boolean values.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809364)]
        public virtual extern void Highlight([System.Runtime.InteropServices.InAttribute()] bool HighlightFlag);
        
        /// <summary>
        /// IntersectingObject is typed object but marshaled as IDispatch, so it must be a COM
        /// object exposing IDispatch, such as another entity wrapper. Option is a
        /// ZcIntersectOptions value passed by value. The returned collection can be flattened with
        /// the library's ConvertPointsToArray.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809365)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixPoints IntersectWith([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object IntersectingObject, [System.Runtime.InteropServices.InAttribute()] ZcIntersectOptions Option);
        
        /// <summary>
        /// Both points are required, and MakeCopy defaults to true, so Mirror(p1, p2) sends true.
        /// The result is typed as the general ZaldelixEntity interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809366)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point1, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point2, [System.Runtime.InteropServices.InAttribute()] bool MakeCopy = true);
        
        /// <summary>
        /// Takes three required points, with MakeCopy again defaulting to true, and returns
        /// ZaldelixEntity, the same as Mirror.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809367)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixEntity Mirror3D([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point1, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point2, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point3, [System.Runtime.InteropServices.InAttribute()] bool MakeCopy = true);
        
        /// <summary>
        /// The two points go in positional order, Point1 then Point2, and the method returns
        /// nothing, unlike Copy and Mirror, which return an entity interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809368)]
        public virtual extern void Move([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point1, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point2);
        
        /// <summary>
        /// Takes one base point and a double angle whose unit is decided by the COM object. Compare
        /// Rotate3D, which takes two points before its angle.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809369)]
        public virtual extern void Rotate([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint BasePoint, [System.Runtime.InteropServices.InAttribute()] double RotationAngle);
        
        /// <summary>
        /// The arguments go in the order Point1, Point2, RotationAngle, all In only, and nothing is
        /// returned.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809370)]
        public virtual extern void Rotate3D([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point1, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint Point2, [System.Runtime.InteropServices.InAttribute()] double RotationAngle);
        
        /// <summary>
        /// The wrapper does no range checking, so a zero or negative ScaleFactor is forwarded to
        /// the COM object unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809371)]
        public virtual extern void ScaleEntity([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixPoint BasePoint, [System.Runtime.InteropServices.InAttribute()] double ScaleFactor);
        
        /// <summary>
        /// Accepts the matrix interface returned by the library's CreateTranslationMatrix,
        /// CreateScaleMatrix, CreateRotationMatrix and ComposeMatrix, so a transform can be built
        /// there and applied here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809372)]
        public virtual extern void TransformBy([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ZaldelixMatrix Matrix);
        
        /// <summary>
        /// Takes and returns nothing; any failure reported by the COM side becomes an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809373)]
        public virtual extern void Update();
        
        /// <summary>
        /// The parameter shares its name, Offset, with the method, which C# allows. Its dispatch id
        /// lies in a third id range of this class, and the result is a selection set interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610874891)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixSelectionSet Offset([System.Runtime.InteropServices.InAttribute()] double Offset);
    }
    
    /// <summary>
    /// Follows the same ComImport pattern with its own GUID, no class interface and Handle as the
    /// default member. It also carries a TypeLibTypeAttribute with type library flags, which the
    /// other two classes lack. Its members share names and dispatch ids with the first five members
    /// of the line class, without the entity editing methods.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("28F36EBA-A64F-4FA9-AD48-A5AD02E3CBCE")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    [global::System.Reflection.DefaultMemberAttribute("Handle")]
    public class ZaldelixLinetypeClass : IIcadLinetype, ZaldelixLinetype {
        
        /// <summary>
        /// Same int-returning member and dispatch id as in the line class, resolved on this
        /// object's own dispatch interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        public virtual extern int _handitem();
        
        /// <summary>
        /// Same In/Out VARIANT contract as the line's GetXData: pass variables for both arrays and
        /// read them after the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        public virtual extern void GetXData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string AppName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object TypeArray, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object DataArray);
        
        /// <summary>
        /// Both arrays are In only VARIANTs, with TypeArray before DataArray, as in the line class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        public virtual extern void SetXData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object TypeArray, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object DataArray);
        
        /// <summary>
        /// Takes and returns nothing; a failing HRESULT becomes an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        public virtual extern void Delete();
        
        /// <summary>
        /// Returns a dictionary interface, with the same dispatch id that the line class uses for
        /// this member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ZaldelixDictionary GetExtensionDictionary();
    }
}
