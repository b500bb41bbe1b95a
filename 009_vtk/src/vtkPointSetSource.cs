/*
 * Wraps a native point-set source for .NET, forwarding output access and the class name through
 * P/Invoke after CheckNative rejects zero pointers with ApplicationException. Returned pointers
 * are wrapped as vtkPointSet or vtkPointSetSource objects with false as the second constructor
 * argument and are never checked. Its native factory is internal so that a derived wrapper can
 * build its native object from it.
 */
namespace vtk{

using System;
using System.Runtime.InteropServices;
public class vtkPointSetSource : vtkSource {
        private static IntPtr CheckNative(IntPtr pointer) {
            if (pointer == IntPtr.Zero) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return pointer;
        }
        /// <summary>
        /// Declared new, so a call made through a vtkSource reference runs the base version.
        /// </summary>
        public new string GetClassName() {
            IntPtr stringReturn;
            stringReturn = vtkPointSetSource_GetClassName_01(CheckNative(m_instance));
			return Marshal.PtrToStringAnsi(stringReturn);
        }
        public new vtkPointSetSource NewInstance() {
            IntPtr stringReturn;
            stringReturn = vtkPointSetSource_NewInstance_02(CheckNative(m_instance));
			return new vtkPointSetSource(stringReturn, false);
        }
        /// <summary>
        /// idx goes to native code unchanged, and the result is always wrapped as vtkPointSet.
        /// </summary>
        public vtkPointSet GetOutput(int idx) {
            IntPtr stringReturn;
            stringReturn = vtkPointSetSource_GetOutput_03(CheckNative(m_instance), idx);
			return new vtkPointSet(stringReturn, false);
        }
        public new vtkPointSet GetOutput() {
            IntPtr stringReturn;
            stringReturn = vtkPointSetSource_GetOutput_04(CheckNative(m_instance));
			return new vtkPointSet(stringReturn, false);
        }
        /// <summary>
        /// A null output throws NullReferenceException before any check; a zero pointer throws
        /// ApplicationException before the instance is touched.
        /// </summary>
        public void SetOutput(vtkPointSet output) {
            IntPtr outputPointer = CheckNative(output.GetNativePointer());
            vtkPointSetSource_SetOutput_05(CheckNative(m_instance), outputPointer);
        }
        /// <summary>
        /// If vtkPointSetSource_New_06 throws, created stays false and the finally block disposes
        /// the base before the exception propagates.
        /// </summary>
        public vtkPointSetSource() : base(false) {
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
	public vtkPointSetSource(bool donothing ): base(donothing) { }

	/// <summary>
	/// Used for every object this class returns, always with bConst false.
	/// </summary>
	public vtkPointSetSource(IntPtr native, bool bConst ): base(native, bConst) { }
	protected override void Dispose(bool disposing){
		base.Dispose(disposing);
	}
	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetSource_GetClassName_01(IntPtr pThis);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetSource_NewInstance_02(IntPtr pThis);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetSource_GetOutput_03(IntPtr pThis, int idx);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern IntPtr vtkPointSetSource_GetOutput_04(IntPtr pThis);

	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 private static extern void vtkPointSetSource_SetOutput_05(IntPtr pThis, IntPtr output);

	/// <summary>
	/// Internal rather than private, so vtkPointSetToPointSetFilter's constructor in this assembly
	/// can call this factory directly.
	/// </summary>
	[DllImport ( "vtkFilteringCSharpD-6.2", CallingConvention = CallingConvention.StdCall)]
	 internal static extern IntPtr vtkPointSetSource_New_06();

}
}
