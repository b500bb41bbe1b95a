/*
 * Wraps a native VTK point-set algorithm object for .NET. Each public method checks the stored
 * native pointer m_instance, and the pointer of any object argument, for zero, then forwards the
 * call through P/Invoke to an exported function of the native filtering library. Pointers that
 * come back are wrapped in new managed objects through their (IntPtr, bool) constructors with
 * false, and class names are copied out with Marshal.PtrToStringAnsi. Every instance method reads
 * m_instance, so the native object must exist, normally from the parameterless constructor, before
 * any other call.
 */
namespace vtk{

using System;
using System.Runtime.InteropServices;
public class vtkPointSetAlgorithm : vtkAlgorithm {
        /// <summary>
        /// Turns a zero native pointer into an ApplicationException before it reaches native code;
        /// a nonzero pointer comes back unchanged, so the check can wrap an argument inline. It is
        /// applied only to pointers going in, never to pointers a native call returns.
        /// </summary>
        private static IntPtr CheckNative(IntPtr pointer) {
            if (pointer == IntPtr.Zero) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return pointer;
        }
        /// <summary>
        /// Declared new, so a call made through a vtkAlgorithm-typed reference runs the base
        /// version, not this one.
        /// </summary>
        public new string GetClassName() {
            IntPtr stringReturn;
            stringReturn = vtkPointSetAlgorithm_GetClassName_01(CheckNative(m_instance));
			// PtrToStringAnsi copies the native characters into a managed string, and a zero
			// pointer gives null.
			return Marshal.PtrToStringAnsi(stringReturn);
        }
        public new vtkPointSetAlgorithm NewInstance() {
            IntPtr stringReturn;
            // The returned pointer is not checked, so a zero result is still wrapped; false is
            // passed as the second constructor argument, as for every returned object in this
            // class.
            stringReturn = vtkPointSetAlgorithm_NewInstance_02(CheckNative(m_instance));
			return new vtkPointSetAlgorithm(stringReturn, false);
        }
        public static new vtkPointSetAlgorithm SafeDownCast(vtkObject o) {
            IntPtr stringReturn;
            // A null o throws NullReferenceException from GetNativePointer, and a zero pointer in
            // o throws ApplicationException. Whatever the native call returns, zero included, is
            // wrapped in a new object.
            stringReturn = vtkPointSetAlgorithm_SafeDownCast_03(CheckNative(o.GetNativePointer()));
			return new vtkPointSetAlgorithm(stringReturn, false);
        }
        /// <summary>
        /// arg0 goes to native code without any range check. The result is wrapped as vtkPointSet
        /// whatever the native output's actual class is.
        /// </summary>
        public vtkPointSet GetOutput(int arg0) {
            IntPtr stringReturn;
            stringReturn = vtkPointSetAlgorithm_GetOutput_04(CheckNative(m_instance), arg0);
			return new vtkPointSet(stringReturn, false);
        }
        public new vtkPointSet GetOutput() {
            IntPtr stringReturn;
            stringReturn = vtkPointSetAlgorithm_GetOutput_05(CheckNative(m_instance));
			return new vtkPointSet(stringReturn, false);
        }
        /// <summary>
        /// Each typed getter calls its own native entry, and the managed wrapper type is fixed by
        /// this method rather than taken from the native object.
        /// </summary>
        public vtkPolyData GetPolyDataOutput() {
            IntPtr stringReturn;
            stringReturn = vtkPointSetAlgorithm_GetPolyDataOutput_06(CheckNative(m_instance));
			return new vtkPolyData(stringReturn, false);
        }
        public vtkStructuredGrid GetStructuredGridOutput() {
            IntPtr stringReturn;
            stringReturn = vtkPointSetAlgorithm_GetStructuredGridOutput_07(CheckNative(m_instance));
			return new vtkStructuredGrid(stringReturn, false);
        }
        public vtkUnstructuredGrid GetUnstructuredGridOutput() {
            IntPtr stringReturn;
            stringReturn = vtkPointSetAlgorithm_GetUnstructuredGridOutput_08(CheckNative(m_instance));
			return new vtkUnstructuredGrid(stringReturn, false);
        }
        /// <summary>
        /// The argument's pointer is fetched and checked before the instance, so a null argument
        /// fails with NullReferenceException and a zero one with ApplicationException, both before
        /// native code runs. The int is forwarded unchanged.
        /// </summary>
        public void SetInput(int arg0, vtkPointSet arg1) {
            IntPtr input = CheckNative(arg1.GetNativePointer());
            vtkPointSetAlgorithm_SetInput_09(CheckNative(m_instance), arg0, input);
        }
        /// <summary>
        /// When the argument's static type is vtkPointSet, C# overload resolution picks this
        /// overload; one typed as vtkDataObject goes to SetInput(vtkDataObject), which calls a
        /// different native entry.
        /// </summary>
        public void SetInput(vtkPointSet arg0) {
            IntPtr input = CheckNative(arg0.GetNativePointer());
            vtkPointSetAlgorithm_SetInput_10(CheckNative(m_instance), input);
        }
        public void SetInput(int arg0, vtkDataObject arg1) {
            IntPtr input = CheckNative(arg1.GetNativePointer());
            vtkPointSetAlgorithm_SetInput_11(CheckNative(m_instance), arg0, input);
        }
        public void SetInput(vtkDataObject arg0) {
            IntPtr input = CheckNative(arg0.GetNativePointer());
            vtkPointSetAlgorithm_SetInput_12(CheckNative(m_instance), input);
        }
        /// <summary>
        /// The AddInput overloads repeat the SetInput pattern, with each parameter shape bound to
        /// its own native entry.
        /// </summary>
        public void AddInput(int arg0, vtkDataObject arg1) {
            IntPtr input = CheckNative(arg1.GetNativePointer());
            vtkPointSetAlgorithm_AddInput_13(CheckNative(m_instance), arg0, input);
        }
        public void AddInput(int arg0, vtkPointSet arg1) {
            IntPtr input = CheckNative(arg1.GetNativePointer());
            vtkPointSetAlgorithm_AddInput_14(CheckNative(m_instance), arg0, input);
        }
        public void AddInput(vtkPointSet arg0) {
            IntPtr input = CheckNative(arg0.GetNativePointer());
            vtkPointSetAlgorithm_AddInput_15(CheckNative(m_instance), input);
        }
        public void AddInput(vtkDataObject arg0) {
            IntPtr input = CheckNative(arg0.GetNativePointer());
            vtkPointSetAlgorithm_AddInput_16(CheckNative(m_instance), input);
        }
        public new vtkDataObject GetInput() {
            IntPtr stringReturn;
            stringReturn = vtkPointSetAlgorithm_GetInput_17(CheckNative(m_instance));
			return new vtkDataObject(stringReturn, false);
        }
        /// <summary>
        /// base(false) builds the wrapper without a native object, and the native object comes from
        /// vtkPointSetAlgorithm_New_18. If that call throws, for example because the library or
        /// entry point cannot be loaded, created stays false and the finally block disposes the
        /// partly built base before the exception propagates.
        /// </summary>
        public vtkPointSetAlgorithm() : base(false) {
			bool created = false;
			try{
				SetNativePointer(vtkPointSetAlgorithm_New_18());
				created = true;
			}
			finally{
				if (!created){
					base.Dispose(true);
				}
			}
		}
	/// <summary>
	/// Passes donothing straight to the base constructor and creates no native object here.
	/// </summary>
	public vtkPointSetAlgorithm(bool donothing ): base(donothing) { }

	/// <summary>
	/// Wraps a native pointer that already exists; the methods above use this constructor for every
	/// object they return.
	/// </summary>
	public vtkPointSetAlgorithm(IntPtr native, bool bConst ): base(native, bConst) { }
	/// <summary>
	/// Adds no cleanup of its own, so all release work happens in the base Dispose.
	/// </summary>
	protected override void Dispose(bool disposing){
		base.Dispose(disposing);
	}
	/// <summary>
	/// Each import binds by exact exported name with StdCall. The numbered suffixes keep overloads
	/// apart, so a name that does not match an export fails with EntryPointNotFoundException on the
	/// first call.
	/// </summary>
	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetAlgorithm_GetClassName_01(IntPtr pThis);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetAlgorithm_NewInstance_02(IntPtr pThis);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetAlgorithm_SafeDownCast_03(IntPtr o);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetAlgorithm_GetOutput_04(IntPtr pThis, int arg0);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetAlgorithm_GetOutput_05(IntPtr pThis);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetAlgorithm_GetPolyDataOutput_06(IntPtr pThis);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetAlgorithm_GetStructuredGridOutput_07(IntPtr pThis);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetAlgorithm_GetUnstructuredGridOutput_08(IntPtr pThis);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern void vtkPointSetAlgorithm_SetInput_09(IntPtr pThis, int arg0, IntPtr arg1);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern void vtkPointSetAlgorithm_SetInput_10(IntPtr pThis, IntPtr arg0);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern void vtkPointSetAlgorithm_SetInput_11(IntPtr pThis, int arg0, IntPtr arg1);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern void vtkPointSetAlgorithm_SetInput_12(IntPtr pThis, IntPtr arg0);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern void vtkPointSetAlgorithm_AddInput_13(IntPtr pThis, int arg0, IntPtr arg1);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern void vtkPointSetAlgorithm_AddInput_14(IntPtr pThis, int arg0, IntPtr arg1);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern void vtkPointSetAlgorithm_AddInput_15(IntPtr pThis, IntPtr arg0);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern void vtkPointSetAlgorithm_AddInput_16(IntPtr pThis, IntPtr arg0);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetAlgorithm_GetInput_17(IntPtr pThis);

	/// <summary>
	/// Takes no instance pointer because it creates the object that the constructor then stores.
	/// </summary>
	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetAlgorithm_New_18();

}
}
