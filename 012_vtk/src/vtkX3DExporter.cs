using System;

namespace vtk
{
    #region class vtkX3DExporter
    /// <summary>
    /// export a scene to X3D
    /// </summary>
    /// <remarks>
    /// vtkX3DExporter is a VTK Export class that saves a VTK scene as X3D.
    /// To use this class, you just specify the input and the file name and invoke
    /// the write method to generate a X3D data file.
    /// </remarks>
    public partial class vtkX3DExporter : vtkExporter
    {
        /// <summary>
        /// A zero pointer from a native downcast becomes an ApplicationException, so no zero object
        /// reaches native code.
        /// </summary>
        private static IntPtr CheckDowncast(IntPtr pointer)
        {
            if (pointer == IntPtr.Zero)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return pointer;
        }

        /// <summary>
        /// return the class name as a string.
        /// </summary>
        public unsafe string GetClassName()
        {
            // Downcasts m_instance on every call and throws if it is zero or not a vtkX3DExporter.
            var self = CheckDowncast(HL.vtkX3DExporter_SafeDownCast(m_instance));
            var name = HL.vtkObjectBase_GetClassName(self);
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(name);
        }
    
        /// <summary>
        /// return a new protoinstance of this object.
        /// </summary>
        public unsafe vtkX3DExporter NewInstance()
        {
            var self = CheckDowncast(HL.vtkX3DExporter_SafeDownCast(m_instance));
            var native = HL.vtkX3DExporter_NewInstance(self);
            var result = new vtkX3DExporter(native,false);
            return result;
        }
    
    
        /// <summary>
        /// o must not be null, since its native pointer is read directly.
        /// </summary>
        public static unsafe vtkX3DExporter SafeDownCast(vtkObject o)
        {
            var obj = CheckDowncast(HL.vtkObject_SafeDownCast(o.GetNativePointer()));
            var native = HL.vtkX3DExporter_SafeDownCast(obj);
            var result = new vtkX3DExporter(native,false);
            return result;
        }
    
    
        public unsafe vtkX3DExporter() : base(false)
        {
            // Becomes true only after SetNativePointer succeeds. Otherwise the finally block
            // disposes the half-built object and the exception propagates.
            var tryRelease = false;
            try
            {
                var native = 
                    HL.vtkX3DExporter_New();
                SetNativePointer(native);
                tryRelease = true;
            }
            finally
            {
                if (!tryRelease)
                {
                    Dispose(true);
                }
            }
        }
    
        public vtkX3DExporter(bool donothing) : base (donothing)
        {
        }
    
        public vtkX3DExporter(IntPtr native, bool bConst) : base(native, bConst)
        {
        }
    }
    #endregion
}
