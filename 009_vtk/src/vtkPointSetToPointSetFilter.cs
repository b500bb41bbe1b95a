/*
 * Extends the point-set source wrapper with one settable vtkPointSet input and re-declares the
 * output getters so they call this type's own native entries. As in the base, each method passes
 * its pointers through CheckNative, calls a P/Invoke entry and wraps any returned pointer in a
 * fresh managed object with false as the second constructor argument. The parameterless
 * constructor has no factory import of its own; it takes its native object from
 * vtkPointSetSource_New_06, which the base declares internal for this purpose. The output methods
 * are declared new, so the entry that runs depends on the reference's static type.
 */
namespace vtk{

using System;
using System.Runtime.InteropServices;
public class vtkPointSetToPointSetFilter : vtkPointSetSource {
        /// <summary>
        /// CheckNative is private to each wrapper, so this class keeps its own copy; it throws
        /// ApplicationException for a zero pointer and otherwise returns the pointer unchanged.
        /// </summary>
        private static IntPtr CheckNative(IntPtr pointer) {
            if (pointer == IntPtr.Zero) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return pointer;
        }
        public new string GetClassName() {
            IntPtr stringReturn;
            stringReturn = vtkPointSetToPointSetFilter_GetClassName_01(CheckNative(m_instance));
			return Marshal.PtrToStringAnsi(stringReturn);
        }
        public new vtkPointSetToPointSetFilter NewInstance() {
            IntPtr stringReturn;
            stringReturn = vtkPointSetToPointSetFilter_NewInstance_02(CheckNative(m_instance));
			return new vtkPointSetToPointSetFilter(stringReturn, false);
        }
        /// <summary>
        /// The input's pointer is checked before m_instance, so a null input throws
        /// NullReferenceException and a zero one throws ApplicationException before native code
        /// runs.
        /// </summary>
        public void SetInput(vtkPointSet input) {
            IntPtr inputPointer = CheckNative(input.GetNativePointer());
            vtkPointSetToPointSetFilter_SetInput_03(CheckNative(m_instance), inputPointer);
        }
        /// <summary>
        /// Hides the base GetInput and wraps the result as vtkPointSet, not the base's return type;
        /// the returned pointer is not checked.
        /// </summary>
        public new vtkPointSet GetInput() {
            IntPtr stringReturn;
            stringReturn = vtkPointSetToPointSetFilter_GetInput_04(CheckNative(m_instance));
			return new vtkPointSet(stringReturn, false);
        }
        /// <summary>
        /// Hides vtkPointSetSource.GetOutput(int), so code holding a vtkPointSetSource reference
        /// still reaches vtkPointSetSource_GetOutput_03 instead.
        /// </summary>
        public new vtkPointSet GetOutput(int idx) {
            IntPtr stringReturn;
            stringReturn = vtkPointSetToPointSetFilter_GetOutput_05(CheckNative(m_instance), idx);
			return new vtkPointSet(stringReturn, false);
        }
        public new vtkPointSet GetOutput() {
            IntPtr stringReturn;
            stringReturn = vtkPointSetToPointSetFilter_GetOutput_06(CheckNative(m_instance));
			return new vtkPointSet(stringReturn, false);
        }
        /// <summary>
        /// The three typed getters each call this class's native entry and fix the managed wrapper
        /// type here, whatever the native object's actual class is.
        /// </summary>
        public new vtkPolyData GetPolyDataOutput() {
            IntPtr stringReturn;
            stringReturn = vtkPointSetToPointSetFilter_GetPolyDataOutput_07(CheckNative(m_instance));
			return new vtkPolyData(stringReturn, false);
        }
        public new vtkStructuredGrid GetStructuredGridOutput() {
            IntPtr stringReturn;
            stringReturn = vtkPointSetToPointSetFilter_GetStructuredGridOutput_08(CheckNative(m_instance));
			return new vtkStructuredGrid(stringReturn, false);
        }
        public new vtkUnstructuredGrid GetUnstructuredGridOutput() {
            IntPtr stringReturn;
            stringReturn = vtkPointSetToPointSetFilter_GetUnstructuredGridOutput_09(CheckNative(m_instance));
			return new vtkUnstructuredGrid(stringReturn, false);
        }
        /// <summary>
        /// base(false) leaves the wrapper empty, and the native object comes from the base class's
        /// factory vtkPointSetSource_New_06. If it throws, the finally block disposes the base
        /// before the exception propagates.
        /// </summary>
        public vtkPointSetToPointSetFilter() : base(false) {
			bool created = false;
			try{
				SetNativePointer(vtkPointSetSource_New_06());
				created = true;
			}
			finally{
				if (!created){
					base.Dispose(true);
				}
			}
		}
	/// <summary>
	/// Forwards donothing to the base and creates no native object.
	/// </summary>
	public vtkPointSetToPointSetFilter(bool donothing ): base(donothing) { }

	/// <summary>
	/// The constructor used by every wrapping method here, always with bConst false.
	/// </summary>
	public vtkPointSetToPointSetFilter(IntPtr native, bool bConst ): base(native, bConst) { }
	/// <summary>
	/// Forwards to the base Dispose and adds no cleanup of its own.
	/// </summary>
	protected override void Dispose(bool disposing){
		base.Dispose(disposing);
	}
	/// <summary>
	/// These imports bind by exact exported name with StdCall, so a name that does not match an
	/// export fails on its first call with EntryPointNotFoundException.
	/// </summary>
	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetToPointSetFilter_GetClassName_01(IntPtr pThis);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetToPointSetFilter_NewInstance_02(IntPtr pThis);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern void vtkPointSetToPointSetFilter_SetInput_03(IntPtr pThis, IntPtr input);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetToPointSetFilter_GetInput_04(IntPtr pThis);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetToPointSetFilter_GetOutput_05(IntPtr pThis, int idx);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetToPointSetFilter_GetOutput_06(IntPtr pThis);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetToPointSetFilter_GetPolyDataOutput_07(IntPtr pThis);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetToPointSetFilter_GetStructuredGridOutput_08(IntPtr pThis);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetToPointSetFilter_GetUnstructuredGridOutput_09(IntPtr pThis);

}
}
