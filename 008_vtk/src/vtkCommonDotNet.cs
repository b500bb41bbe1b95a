/*
 * Exposes four native classes through P/Invoke into the KWCommonDotNetCxx library: a linear
 * transform, a collection of transforms, and unsigned int and unsigned long data arrays. Every
 * instance method follows the same path. It converts the stored m_instance to a typed native
 * pointer and throws ApplicationException if that pointer is zero. It then calls a private extern
 * entry point and marshals the result back: strings are copied from ANSI text, object pointers are
 * wrapped in new managed wrappers with bConst false, and fixed-size double results are copied into
 * fresh arrays. Object arguments are unwrapped and zero-checked before the instance itself.
 */
using System;
using System.Runtime.InteropServices;
namespace vtk
{
    /// <summary>
    /// Managed wrapper over a native vtkTransform. The matrix, the concatenation list, the
    /// pre/post-multiply mode and the push/pop stack all live on the native side and are reached
    /// only through m_instance.
    /// </summary>
    public class vtkTransform : vtkLinearTransform {


        /// <summary>
        /// Each extern is bound by exact entry-point name in KWCommonDotNetCxx. A missing library
        /// or export surfaces as DllNotFoundException or EntryPointNotFoundException on the first
        /// call, not at load time.
        /// </summary>
        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern sbyte* GetClassName_180_3(void* thsOb);
        /// <summary>
        /// Reads the native class name as a null-terminated ANSI string owned by the native object.
        /// </summary>
        public unsafe string GetClassName() {
// This cast performs no type check. The following null test only rejects a zero instance pointer,
// which is why the same message appears on every method.
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
sbyte * ptr = GetClassName_180_3((void*)tempthis);
IntPtr ret = new IntPtr(ptr);
    // PtrToStringAnsi copies the bytes into a new managed string, so the result does not depend on
    // the native buffer staying alive, and a zero pointer yields null.
    return Marshal.PtrToStringAnsi(ret);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void* NewInstance_180_4(void* thsOb);
        /// <summary>
        /// Asks the native object for a fresh object of its own class and wraps it as a
        /// vtkTransform.
        /// </summary>
        public unsafe vtkTransform NewInstance() {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
void * ptr = NewInstance_180_4((void*)tempthis);
IntPtr ret = new IntPtr(ptr);
    // The new pointer is wrapped with bConst false through the (IntPtr, bool) constructor, not the
    // default constructor, so no second native object is created.
    return new vtkTransform(ret, false);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void* SafeDownCast_180_5(void* ptr);
        /// <summary>
        /// Static, so no m_instance is involved. It takes the argument's native pointer, and a null
        /// managed argument fails on GetNativePointer before the zero check is reached.
        /// </summary>
        public static unsafe vtkTransform SafeDownCast(vtkObject o) {
global::vtkObject *that = (global::vtkObject*)(o.GetNativePointer()).ToPointer();
global::vtkObject *tempptr = that;
if (tempptr == null)
throw new ApplicationException("Could not downcast pointer to native class.");
void * ptr = SafeDownCast_180_5((void*)tempptr);
IntPtr ret = new IntPtr(ptr);
    // The native result is wrapped as-is with no zero test here, so callers get a vtkTransform
    // wrapper whatever the native cast returned.
    return new vtkTransform(ret, false);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void Identity_180_6(void* thsOb);
        /// <summary>
        /// Resets the native matrix to identity through the native call. The managed wrapper keeps
        /// no copy of the matrix.
        /// </summary>
        public unsafe void Identity() {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
Identity_180_6((void*)tempthis);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void Translate_180_7(void* thsOb, double _0, double _1, double _2);
        /// <summary>
        /// The offsets are passed straight through in x, y, z order. Translate(1, 0, 0) moves by
        /// one unit along x, combined with the current matrix according to the multiply mode.
        /// </summary>
        public unsafe void Translate(double x, double y, double z) {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
Translate_180_7((void*)tempthis, x, y, z);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void RotateWXYZ_180_8(void* thsOb, double _0, double _1, double _2, double _3);
        /// <summary>
        /// The angle comes first and the axis follows, the same order GetOrientationWXYZ returns.
        /// Both the angle and the axis are passed unchanged.
        /// </summary>
        public unsafe void RotateWXYZ(double angle, double x, double y, double z) {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
RotateWXYZ_180_8((void*)tempthis, angle, x, y, z);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void RotateX_180_9(void* thsOb, double _0);
        /// <summary>
        /// Rotates about a single axis by angle; RotateY and RotateZ below follow the same
        /// one-argument pattern with their own entry points.
        /// </summary>
        public unsafe void RotateX(double angle) {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
RotateX_180_9((void*)tempthis, angle);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void RotateY_180_10(void* thsOb, double _0);
        public unsafe void RotateY(double angle) {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
RotateY_180_10((void*)tempthis, angle);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void RotateZ_180_11(void* thsOb, double _0);
        public unsafe void RotateZ(double angle) {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
RotateZ_180_11((void*)tempthis, angle);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void Scale_180_12(void* thsOb, double _0, double _1, double _2);
        /// <summary>
        /// Per-axis scale factors, passed unchanged in x, y, z order.
        /// </summary>
        public unsafe void Scale(double x, double y, double z) {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
Scale_180_12((void*)tempthis, x, y, z);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void SetMatrix_180_13(void* thsOb, void* _0);
        /// <summary>
        /// Replaces the native matrix with the contents of the given matrix. The argument is
        /// unwrapped and checked before the instance, so a matrix with a zero native pointer throws
        /// before this object is even looked at.
        /// </summary>
        public unsafe void SetMatrix(vtkMatrix4x4 matrix) {
global::vtkMatrix4x4 *that5 = (global::vtkMatrix4x4*)(matrix.GetNativePointer()).ToPointer();
global::vtkMatrix4x4 *temp5 = that5;
if (temp5 == null)
throw new ApplicationException("Could not downcast pointer to native class.");
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
// The instance pointer goes first and the argument second, matching the extern's (thsOb, _0)
// order.
SetMatrix_180_13((void*)tempthis, (void*)temp5);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void Concatenate_180_14(void* thsOb, void* _0);
        /// <summary>
        /// Concatenates another linear transform. This overload and the vtkMatrix4x4 overload below
        /// bind to different entry points, so overload resolution in C# picks the native function.
        /// </summary>
        public unsafe void Concatenate(vtkLinearTransform transform) {
global::vtkLinearTransform *that5 = (global::vtkLinearTransform*)(transform.GetNativePointer()).ToPointer();
global::vtkLinearTransform *temp5 = that5;
if (temp5 == null)
throw new ApplicationException("Could not downcast pointer to native class.");
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
Concatenate_180_14((void*)tempthis, (void*)temp5);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void Concatenate_180_15(void* thsOb, void* _0);
        /// <summary>
        /// Concatenates a raw 4x4 matrix rather than a transform object. The argument check comes
        /// first, as in the other overload.
        /// </summary>
        public unsafe void Concatenate(vtkMatrix4x4 matrix) {
global::vtkMatrix4x4 *that5 = (global::vtkMatrix4x4*)(matrix.GetNativePointer()).ToPointer();
global::vtkMatrix4x4 *temp5 = that5;
if (temp5 == null)
throw new ApplicationException("Could not downcast pointer to native class.");
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
Concatenate_180_15((void*)tempthis, (void*)temp5);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void PreMultiply_180_16(void* thsOb);
        /// <summary>
        /// Switches the native object's combination mode for later Translate, Rotate, Scale and
        /// Concatenate calls. It does not change the current matrix.
        /// </summary>
        public unsafe void PreMultiply() {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
PreMultiply_180_16((void*)tempthis);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void PostMultiply_180_17(void* thsOb);
        /// <summary>
        /// The counterpart of PreMultiply: later operations are applied after the current transform
        /// instead of before it.
        /// </summary>
        public unsafe void PostMultiply() {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
PostMultiply_180_17((void*)tempthis);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern int GetNumberOfConcatenatedTransforms_180_18(void* thsOb);
        /// <summary>
        /// Returns the native count unchanged. Valid indexes for GetConcatenatedTransform run from
        /// 0 to this count minus one.
        /// </summary>
        public unsafe int GetNumberOfConcatenatedTransforms() {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
int ret = GetNumberOfConcatenatedTransforms_180_18((void*)tempthis);
    return ret;
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void* GetConcatenatedTransform_180_19(void* thsOb, int _0);
        /// <summary>
        /// The index is forwarded without any managed range check, so keeping i within
        /// GetNumberOfConcatenatedTransforms is the caller's job.
        /// </summary>
        public unsafe vtkLinearTransform GetConcatenatedTransform(int i) {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
void * ptr = GetConcatenatedTransform_180_19((void*)tempthis, i);
IntPtr ret = new IntPtr(ptr);
    // Wrapped as the base vtkLinearTransform type, because the element may be any linear
    // transform, not only a vtkTransform.
    return new vtkLinearTransform(ret, false);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern double* GetOrientation_180_20(void* thsOb);
        /// <summary>
        /// Returns the rotation as three doubles read from a native buffer.
        /// </summary>
        public unsafe double[] GetOrientation() {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
double * temp = GetOrientation_180_20((void*)tempthis);
// The values are copied into a new managed array so that the caller does not hold a pointer into
// native memory. Later changes to the transform do not alter an array already returned.
double [] ret = new double[3];
for (uint i = 0; i < 3; ++i)
ret[i] = temp[i];
    return ret;
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern double* GetOrientationWXYZ_180_21(void* thsOb);
        /// <summary>
        /// Four values are read here instead of three: the angle followed by the axis x, y, z, the
        /// same layout that RotateWXYZ accepts.
        /// </summary>
        public unsafe double[] GetOrientationWXYZ() {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
double * temp = GetOrientationWXYZ_180_21((void*)tempthis);
// The array size must match the native buffer length. Reading fewer values drops the axis, and
// reading more goes past the buffer.
double [] ret = new double[4];
for (uint i = 0; i < 4; ++i)
ret[i] = temp[i];
    return ret;
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern double* GetPosition_180_22(void* thsOb);
        /// <summary>
        /// The translation part as three doubles, copied out in the same way as GetOrientation.
        /// </summary>
        public unsafe double[] GetPosition() {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
double * temp = GetPosition_180_22((void*)tempthis);
double [] ret = new double[3];
for (uint i = 0; i < 3; ++i)
ret[i] = temp[i];
    return ret;
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern double* GetScale_180_23(void* thsOb);
        /// <summary>
        /// The per-axis scale as three doubles, copied into a fresh array on every call.
        /// </summary>
        public unsafe double[] GetScale() {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
double * temp = GetScale_180_23((void*)tempthis);
double [] ret = new double[3];
for (uint i = 0; i < 3; ++i)
ret[i] = temp[i];
    return ret;
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void* GetInverse_180_24(void* thsOb);
        /// <summary>
        /// This overload returns the native inverse object wrapped as the general
        /// vtkAbstractTransform type. The second overload below instead fills a caller-supplied
        /// matrix.
        /// </summary>
        public unsafe vtkAbstractTransform GetInverse() {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
void * ptr = GetInverse_180_24((void*)tempthis);
IntPtr ret = new IntPtr(ptr);
    return new vtkAbstractTransform(ret, false);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void GetInverse_180_25(void* thsOb, void* _0);
        /// <summary>
        /// Writes the inverse into the caller's existing matrix instead of allocating anything. The
        /// matrix must already have a native object, or the zero check throws.
        /// </summary>
        public unsafe void GetInverse(vtkMatrix4x4 inverse) {
global::vtkMatrix4x4 *that5 = (global::vtkMatrix4x4*)(inverse.GetNativePointer()).ToPointer();
global::vtkMatrix4x4 *temp5 = that5;
if (temp5 == null)
throw new ApplicationException("Could not downcast pointer to native class.");
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
GetInverse_180_25((void*)tempthis, (void*)temp5);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void GetTranspose_180_26(void* thsOb, void* _0);
        /// <summary>
        /// Fills the caller's matrix with the transpose, using the same argument-then-instance
        /// check order as GetInverse(vtkMatrix4x4).
        /// </summary>
        public unsafe void GetTranspose(vtkMatrix4x4 transpose) {
global::vtkMatrix4x4 *that5 = (global::vtkMatrix4x4*)(transpose.GetNativePointer()).ToPointer();
global::vtkMatrix4x4 *temp5 = that5;
if (temp5 == null)
throw new ApplicationException("Could not downcast pointer to native class.");
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
GetTranspose_180_26((void*)tempthis, (void*)temp5);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void SetInput_180_27(void* thsOb, void* _0);
        /// <summary>
        /// Sets another linear transform as this object's input. The argument is unwrapped and
        /// checked before the instance.
        /// </summary>
        public unsafe void SetInput(vtkLinearTransform input) {
global::vtkLinearTransform *that5 = (global::vtkLinearTransform*)(input.GetNativePointer()).ToPointer();
global::vtkLinearTransform *temp5 = that5;
if (temp5 == null)
throw new ApplicationException("Could not downcast pointer to native class.");
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
SetInput_180_27((void*)tempthis, (void*)temp5);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void* GetInput_180_28(void* thsOb);
        /// <summary>
        /// Wraps whatever pointer the native side returns as a vtkLinearTransform, without a zero
        /// test on the managed side.
        /// </summary>
        public unsafe vtkLinearTransform GetInput() {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
void * ptr = GetInput_180_28((void*)tempthis);
IntPtr ret = new IntPtr(ptr);
    return new vtkLinearTransform(ret, false);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern int GetInverseFlag_180_29(void* thsOb);
        /// <summary>
        /// Returned as a plain int straight from the native call, not converted to bool.
        /// </summary>
        public unsafe int GetInverseFlag() {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
int ret = GetInverseFlag_180_29((void*)tempthis);
    return ret;
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void Push_180_30(void* thsOb);
        /// <summary>
        /// Saves the current native state on a native stack. Each Push should be matched by a later
        /// Pop on the same object.
        /// </summary>
        public unsafe void Push() {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
Push_180_30((void*)tempthis);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void Pop_180_31(void* thsOb);
        /// <summary>
        /// Restores the state saved by the most recent Push on this same native object.
        /// </summary>
        public unsafe void Pop() {
global::vtkTransform *that = (global::vtkTransform*)((IntPtr)m_instance).ToPointer();
global::vtkTransform *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
Pop_180_31((void*)tempthis);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void* vtkTransform_180_32();
        /// <summary>
        /// The base is told false so that it does not skip setup. The native object is then created
        /// through the factory entry point and handed to SetNativePointer.
        /// </summary>
        public unsafe vtkTransform() : base((bool)false)      {

            // created turns true only after SetNativePointer returns. It tells the finally block
            // whether construction completed.
            bool created = false;
            try {
                IntPtr ret= new IntPtr(vtkTransform_180_32());
SetNativePointer(ret);
        created = true;
            }
            finally {
                // If the factory or SetNativePointer throws, base.Dispose(true) releases whatever
                // the base already holds, and the exception still propagates to the caller.
                if (!created) {
                    base.Dispose(true);
                }
            }
        }
        /// <summary>
        /// Forwards the flag to the base. It makes no native call of its own.
        /// </summary>
        public vtkTransform(bool donothing) : base(donothing) {
        }

        /// <summary>
        /// Adopts an existing native pointer, the path used by NewInstance, SafeDownCast and the
        /// getters that return objects.
        /// </summary>
        public vtkTransform(IntPtr native, bool bConst) : base(native, bConst) {

        }
        private void MarkInCSharp() {
        }
        /// <summary>
        /// There is no extra state to release here. Both branches forward to the base with the same
        /// flag, and the try/finally ensures that base.Dispose(true) runs.
        /// </summary>
        protected override void Dispose(bool a) {
            if (a)
            {
                try {
                } finally {
                    base.Dispose(true);
                }
            }
            else
                base.Dispose(false);
        }
};
    /// <summary>
    /// Collection of vtkTransform objects. Storage and the iteration cursor both live in the native
    /// collection.
    /// </summary>
    public class vtkTransformCollection : vtkCollection {


        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern sbyte* GetClassName_181_33(void* thsOb);
        /// <summary>
        /// Same ANSI copy as vtkTransform.GetClassName, using this class's own entry point.
        /// </summary>
        public unsafe string GetClassName() {
global::vtkTransformCollection *that = (global::vtkTransformCollection*)((IntPtr)m_instance).ToPointer();
global::vtkTransformCollection *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
sbyte * ptr = GetClassName_181_33((void*)tempthis);
IntPtr ret = new IntPtr(ptr);
    return Marshal.PtrToStringAnsi(ret);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void* NewInstance_181_34(void* thsOb);
        /// <summary>
        /// Wraps the new native collection via the (IntPtr, bool) constructor with bConst false.
        /// </summary>
        public unsafe vtkTransformCollection NewInstance() {
global::vtkTransformCollection *that = (global::vtkTransformCollection*)((IntPtr)m_instance).ToPointer();
global::vtkTransformCollection *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
void * ptr = NewInstance_181_34((void*)tempthis);
IntPtr ret = new IntPtr(ptr);
    return new vtkTransformCollection(ret, false);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void* SafeDownCast_181_35(void* ptr);
        /// <summary>
        /// Static; it unwraps o, and a null o fails before the zero check.
        /// </summary>
        public static unsafe vtkTransformCollection SafeDownCast(vtkObject o) {
global::vtkObject *that = (global::vtkObject*)(o.GetNativePointer()).ToPointer();
global::vtkObject *tempptr = that;
if (tempptr == null)
throw new ApplicationException("Could not downcast pointer to native class.");
void * ptr = SafeDownCast_181_35((void*)tempptr);
IntPtr ret = new IntPtr(ptr);
    return new vtkTransformCollection(ret, false);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void AddItem_181_36(void* thsOb, void* _0);
        /// <summary>
        /// Accepts only vtkTransform items. The item is checked before the collection, so an item
        /// with a zero native pointer throws first.
        /// </summary>
        public unsafe void AddItem(vtkTransform arg0) {
global::vtkTransform *that5 = (global::vtkTransform*)(arg0.GetNativePointer()).ToPointer();
global::vtkTransform *temp5 = that5;
if (temp5 == null)
throw new ApplicationException("Could not downcast pointer to native class.");
global::vtkTransformCollection *that = (global::vtkTransformCollection*)((IntPtr)m_instance).ToPointer();
global::vtkTransformCollection *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
AddItem_181_36((void*)tempthis, (void*)temp5);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void* GetNextItem_181_37(void* thsOb);
        /// <summary>
        /// Returns the item at the native traversal cursor, and successive calls move through the
        /// collection. The result is wrapped without a zero test.
        /// </summary>
        public unsafe vtkTransform GetNextItem() {
global::vtkTransformCollection *that = (global::vtkTransformCollection*)((IntPtr)m_instance).ToPointer();
global::vtkTransformCollection *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
void * ptr = GetNextItem_181_37((void*)tempthis);
IntPtr ret = new IntPtr(ptr);
    return new vtkTransform(ret, false);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void* vtkTransformCollection_181_38();
        /// <summary>
        /// Same creation pattern as the vtkTransform constructor: native factory, then
        /// SetNativePointer, then base.Dispose(true) if either step throws.
        /// </summary>
        public unsafe vtkTransformCollection() : base((bool)false)      {

            bool created = false;
            try {
                IntPtr ret= new IntPtr(vtkTransformCollection_181_38());
SetNativePointer(ret);
        created = true;
            }
            finally {
                if (!created) {
                    base.Dispose(true);
                }
            }
        }
        public vtkTransformCollection(bool donothing) : base(donothing) {
        }

        public vtkTransformCollection(IntPtr native, bool bConst) : base(native, bConst) {

        }
        private void MarkInCSharp() {
        }
        /// <summary>
        /// It only forwards to the base, and the try/finally guarantees the base call in the
        /// disposing branch.
        /// </summary>
        protected override void Dispose(bool a) {
            if (a)
            {
                try {
                } finally {
                    base.Dispose(true);
                }
            }
            else
                base.Dispose(false);
        }
};
    /// <summary>
    /// Wrapper over a native array of unsigned int values. Indexes are passed as int and values as
    /// uint.
    /// </summary>
    public class vtkUnsignedIntArray : vtkDataArray {


        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern sbyte* GetClassName_182_39(void* thsOb);
        /// <summary>
        /// Same ANSI class-name copy, using this class's entry point.
        /// </summary>
        public unsafe string GetClassName() {
global::vtkUnsignedIntArray *that = (global::vtkUnsignedIntArray*)((IntPtr)m_instance).ToPointer();
global::vtkUnsignedIntArray *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
sbyte * ptr = GetClassName_182_39((void*)tempthis);
IntPtr ret = new IntPtr(ptr);
    return Marshal.PtrToStringAnsi(ret);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void* NewInstance_182_40(void* thsOb);
        /// <summary>
        /// Wraps the native result with bConst false.
        /// </summary>
        public unsafe vtkUnsignedIntArray NewInstance() {
global::vtkUnsignedIntArray *that = (global::vtkUnsignedIntArray*)((IntPtr)m_instance).ToPointer();
global::vtkUnsignedIntArray *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
void * ptr = NewInstance_182_40((void*)tempthis);
IntPtr ret = new IntPtr(ptr);
    return new vtkUnsignedIntArray(ret, false);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void* SafeDownCast_182_41(void* ptr);
        /// <summary>
        /// Static downcast from any vtkObject. A null argument fails on GetNativePointer.
        /// </summary>
        public static unsafe vtkUnsignedIntArray SafeDownCast(vtkObject o) {
global::vtkObject *that = (global::vtkObject*)(o.GetNativePointer()).ToPointer();
global::vtkObject *tempptr = that;
if (tempptr == null)
throw new ApplicationException("Could not downcast pointer to native class.");
void * ptr = SafeDownCast_182_41((void*)tempptr);
IntPtr ret = new IntPtr(ptr);
    return new vtkUnsignedIntArray(ret, false);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern uint GetValue_182_42(void* thsOb, int _0);
        /// <summary>
        /// Reads one value at id. No managed bounds check is made, so id must lie within the size
        /// the native array holds.
        /// </summary>
        public unsafe uint GetValue(int id) {
global::vtkUnsignedIntArray *that = (global::vtkUnsignedIntArray*)((IntPtr)m_instance).ToPointer();
global::vtkUnsignedIntArray *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
uint ret = GetValue_182_42((void*)tempthis, id);
    return ret;
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void SetValue_182_43(void* thsOb, int _0, uint _1);
        /// <summary>
        /// Overwrites a value at id without growing the array. Call SetNumberOfValues first, for
        /// example SetNumberOfValues(3) before SetValue(2, v).
        /// </summary>
        public unsafe void SetValue(int id, uint value) {
global::vtkUnsignedIntArray *that = (global::vtkUnsignedIntArray*)((IntPtr)m_instance).ToPointer();
global::vtkUnsignedIntArray *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
SetValue_182_43((void*)tempthis, id, value);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void SetNumberOfValues_182_44(void* thsOb, int _0);
        /// <summary>
        /// Sizes the native array to number values so that indexes 0 to number minus one can be
        /// used with SetValue.
        /// </summary>
        public unsafe void SetNumberOfValues(int number) {
global::vtkUnsignedIntArray *that = (global::vtkUnsignedIntArray*)((IntPtr)m_instance).ToPointer();
global::vtkUnsignedIntArray *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
SetNumberOfValues_182_44((void*)tempthis, number);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void InsertValue_182_45(void* thsOb, int _0, uint _1);
        /// <summary>
        /// Unlike SetValue, this may grow the native array to fit id before storing f.
        /// </summary>
        public unsafe void InsertValue(int id, uint f) {
global::vtkUnsignedIntArray *that = (global::vtkUnsignedIntArray*)((IntPtr)m_instance).ToPointer();
global::vtkUnsignedIntArray *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
InsertValue_182_45((void*)tempthis, id, f);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern int InsertNextValue_182_46(void* thsOb, uint _0);
        /// <summary>
        /// Appends f after the current last value and returns the index where it was stored.
        /// </summary>
        public unsafe int InsertNextValue(uint f) {
global::vtkUnsignedIntArray *that = (global::vtkUnsignedIntArray*)((IntPtr)m_instance).ToPointer();
global::vtkUnsignedIntArray *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
int ret = InsertNextValue_182_46((void*)tempthis, f);
    return ret;
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void* vtkUnsignedIntArray_182_47();
        /// <summary>
        /// Creates the native array through its factory, disposing the base if SetNativePointer
        /// does not complete.
        /// </summary>
        public unsafe vtkUnsignedIntArray() : base((bool)false)      {

            bool created = false;
            try {
                IntPtr ret= new IntPtr(vtkUnsignedIntArray_182_47());
SetNativePointer(ret);
        created = true;
            }
            finally {
                if (!created) {
                    base.Dispose(true);
                }
            }
        }
        public vtkUnsignedIntArray(bool donothing) : base(donothing) {
        }

        public vtkUnsignedIntArray(IntPtr native, bool bConst) : base(native, bConst) {

        }
        private void MarkInCSharp() {
        }
        /// <summary>
        /// Forwards to the base in both branches.
        /// </summary>
        protected override void Dispose(bool a) {
            if (a)
            {
                try {
                } finally {
                    base.Dispose(true);
                }
            }
            else
                base.Dispose(false);
        }
};
    /// <summary>
    /// Wrapper over a native unsigned long array. Value parameters and results are declared as uint
    /// in these signatures.
    /// </summary>
    public class vtkUnsignedLongArray : vtkDataArray {


        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern sbyte* GetClassName_183_48(void* thsOb);
        /// <summary>
        /// Same ANSI class-name copy as the other classes.
        /// </summary>
        public unsafe string GetClassName() {
global::vtkUnsignedLongArray *that = (global::vtkUnsignedLongArray*)((IntPtr)m_instance).ToPointer();
global::vtkUnsignedLongArray *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
sbyte * ptr = GetClassName_183_48((void*)tempthis);
IntPtr ret = new IntPtr(ptr);
    return Marshal.PtrToStringAnsi(ret);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void* NewInstance_183_49(void* thsOb);
        /// <summary>
        /// Wraps the native result with bConst false.
        /// </summary>
        public unsafe vtkUnsignedLongArray NewInstance() {
global::vtkUnsignedLongArray *that = (global::vtkUnsignedLongArray*)((IntPtr)m_instance).ToPointer();
global::vtkUnsignedLongArray *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
void * ptr = NewInstance_183_49((void*)tempthis);
IntPtr ret = new IntPtr(ptr);
    return new vtkUnsignedLongArray(ret, false);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void* SafeDownCast_183_50(void* ptr);
        /// <summary>
        /// Static downcast; it unwraps o before checking for zero.
        /// </summary>
        public static unsafe vtkUnsignedLongArray SafeDownCast(vtkObject o) {
global::vtkObject *that = (global::vtkObject*)(o.GetNativePointer()).ToPointer();
global::vtkObject *tempptr = that;
if (tempptr == null)
throw new ApplicationException("Could not downcast pointer to native class.");
void * ptr = SafeDownCast_183_50((void*)tempptr);
IntPtr ret = new IntPtr(ptr);
    return new vtkUnsignedLongArray(ret, false);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern uint GetValue_183_51(void* thsOb, int _0);
        /// <summary>
        /// Reads the value at id with no managed bounds check.
        /// </summary>
        public unsafe uint GetValue(int id) {
global::vtkUnsignedLongArray *that = (global::vtkUnsignedLongArray*)((IntPtr)m_instance).ToPointer();
global::vtkUnsignedLongArray *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
uint ret = GetValue_183_51((void*)tempthis, id);
    return ret;
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void SetValue_183_52(void* thsOb, int _0, uint _1);
        /// <summary>
        /// Stores at id without growing the array, so it needs prior sizing via SetNumberOfValues.
        /// </summary>
        public unsafe void SetValue(int id, uint value) {
global::vtkUnsignedLongArray *that = (global::vtkUnsignedLongArray*)((IntPtr)m_instance).ToPointer();
global::vtkUnsignedLongArray *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
SetValue_183_52((void*)tempthis, id, value);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void SetNumberOfValues_183_53(void* thsOb, int _0);
        /// <summary>
        /// Sets the native length; afterwards, SetValue and GetValue accept indexes 0 to number
        /// minus one.
        /// </summary>
        public unsafe void SetNumberOfValues(int number) {
global::vtkUnsignedLongArray *that = (global::vtkUnsignedLongArray*)((IntPtr)m_instance).ToPointer();
global::vtkUnsignedLongArray *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
SetNumberOfValues_183_53((void*)tempthis, number);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void InsertValue_183_54(void* thsOb, int _0, uint _1);
        /// <summary>
        /// May grow the native array to make room for id before storing f.
        /// </summary>
        public unsafe void InsertValue(int id, uint f) {
global::vtkUnsignedLongArray *that = (global::vtkUnsignedLongArray*)((IntPtr)m_instance).ToPointer();
global::vtkUnsignedLongArray *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
InsertValue_183_54((void*)tempthis, id, f);
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern int InsertNextValue_183_55(void* thsOb, uint _0);
        /// <summary>
        /// Appends f and returns the native index it was stored at.
        /// </summary>
        public unsafe int InsertNextValue(uint f) {
global::vtkUnsignedLongArray *that = (global::vtkUnsignedLongArray*)((IntPtr)m_instance).ToPointer();
global::vtkUnsignedLongArray *tempthis = that;
if (tempthis == null)
throw new ApplicationException("Could not downcast pointer to native class.");
int ret = InsertNextValue_183_55((void*)tempthis, f);
    return ret;
        }

        [DllImport("KWCommonDotNetCxx", CharSet = CharSet.Auto)]
        private static unsafe extern void* vtkUnsignedLongArray_183_56();
        /// <summary>
        /// Creation follows the same pattern as the other default constructors: factory call,
        /// SetNativePointer, and base.Dispose(true) on failure.
        /// </summary>
        public unsafe vtkUnsignedLongArray() : base((bool)false)      {

            bool created = false;
            try {
                IntPtr ret= new IntPtr(vtkUnsignedLongArray_183_56());
SetNativePointer(ret);
        created = true;
            }
            finally {
                if (!created) {
                    base.Dispose(true);
                }
            }
        }
        public vtkUnsignedLongArray(bool donothing) : base(donothing) {
        }

        public vtkUnsignedLongArray(IntPtr native, bool bConst) : base(native, bConst) {

        }
        private void MarkInCSharp() {
        }
        /// <summary>
        /// Adds nothing of its own; it forwards the disposing flag to the base.
        /// </summary>
        protected override void Dispose(bool a) {
            if (a)
            {
                try {
                } finally {
                    base.Dispose(true);
                }
            }
            else
                base.Dispose(false);
        }
};
}
