/*
 * Wraps a native unstructured grid volume mapper as a managed vtkAbstractVolumeMapper subclass. It
 * exposes the class name, a new instance, the input grid and two blend mode setters. Each method
 * runs m_instance through Module1.nx and throws ApplicationException on a null result. Only then
 * does it call the matching Module1 routine. Object results are new wrappers created with bConst
 * false.
 */
#pragma warning disable 1591

namespace vtk
{
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkUnstructuredGridVolumeMapper : vtkAbstractVolumeMapper
    {
        
        /// <summary>
        /// Copies the char pointer from Module1.gy into a managed string with
        /// Marshal.PtrToStringAnsi, ending at the first zero byte; null gives null. The new
        /// modifier hides the base method.
        /// </summary>
        public new unsafe string GetClassName()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkUnstructuredGridVolumeMapper* native_this = global::Module1.nx((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* name = global::Module1.gy((global::vtkObjectBase*) native_this);
            global::System.IntPtr __ret = new global::System.IntPtr(name);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
        }
        
        /// <summary>
        /// The pointer from Module1.ny is wrapped as is in a new mapper wrapper with bConst false.
        /// </summary>
        public new unsafe vtkUnstructuredGridVolumeMapper NewInstance()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkUnstructuredGridVolumeMapper* native_this = global::Module1.nx((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkUnstructuredGridVolumeMapper* __ret = global::Module1.ny(native_this);
            global::System.IntPtr __result0 = new global::System.IntPtr(__ret);
            return new vtkUnstructuredGridVolumeMapper(__result0, false);
        }
        
        /// <summary>
        /// Wraps the grid pointer from Module1.oc in a new vtkUnstructuredGrid with bConst false.
        /// Every call builds a separate wrapper, so results are not reference-equal even for the
        /// same native grid.
        /// </summary>
        public unsafe vtkUnstructuredGrid GetInput()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkUnstructuredGridVolumeMapper* native_this = global::Module1.nx((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkUnstructuredGrid* __ret = global::Module1.oc(native_this);
            global::System.IntPtr __result0 = new global::System.IntPtr(__ret);
            return new vtkUnstructuredGrid(__result0, false);
        }
        
        /// <summary>
        /// Takes no value: composite mode is chosen by calling Module1.nz, and switching modes
        /// means calling the other setter.
        /// </summary>
        public unsafe void SetBlendModeToComposite()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkUnstructuredGridVolumeMapper* native_this = global::Module1.nx((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.nz(native_this);
        }
        
        /// <summary>
        /// Selects maximum intensity by calling Module1.oa; like the composite setter, it passes
        /// only the mapper pointer.
        /// </summary>
        public unsafe void SetBlendModeToMaximumIntensity()
        {
            global::System.IntPtr instance = this.m_instance;
            global::vtkUnstructuredGridVolumeMapper* native_this = global::Module1.nx((global::vtkObjectBase*) instance.ToPointer());
            if (native_this == null)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.oa(native_this);
        }
        
        /// <summary>
        /// Module1.le creates the native mapper after base(false), and its pointer is stored. A
        /// throw from le or SetNativePointer leaves constructed false, so the finally block
        /// disposes this wrapper before the exception propagates.
        /// </summary>
        public unsafe vtkUnstructuredGridVolumeMapper() : 
                base(false)
        {
            bool constructed = false;
            try
            {
                global::System.IntPtr native = new global::System.IntPtr(global::Module1.le());
                base.SetNativePointer(native);
                constructed = true;
            }
            finally
            {
                if (!constructed)
                {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Passes donothing to the base constructor; nothing native is created.
        /// </summary>
        public vtkUnstructuredGridVolumeMapper(bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps an existing native pointer by passing it and bConst to the base constructor.
        /// </summary>
        public vtkUnstructuredGridVolumeMapper(global::System.IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }
    }
}
#pragma warning restore 1591
