/*
 * Lets managed code set which data fields and attributes a native filter object copies, through
 * the native pointer in m_instance. Every public instance method downcasts that pointer with this
 * type's Module1 SafeDownCast and throws ApplicationException on a zero result before forwarding
 * to Module1. Most switches come in two forms. One takes location and type as strings, which are
 * copied into unmanaged ANSI buffers for the duration of the call. The other takes integer codes
 * and needs no marshaling. The selection state is kept only in the native object.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkMaskFields : vtkDataSetAlgorithm 
    {
        /// <summary>
        /// Builds a managed string from the native class name with PtrToStringAnsi, which stops at
        /// the terminating zero; the native text is not released here.
        /// </summary>
        public new string GetClassName()
        {
            IntPtr cls;
            unsafe
            {
                global::vtkMaskFields* ptr = Module1.vtkMaskFields_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                sbyte* s = Module1.vtkMaskFields_GetClassName(ptr);
                cls = (IntPtr)s;
                return Marshal.PtrToStringAnsi(cls);
            }
        }

        
        /// <summary>
        /// Requests a new native object of the same type from the current one and wraps the
        /// returned pointer with bConst false.
        /// </summary>
        public new vtkMaskFields NewInstance()
        {
            IntPtr cls;
            unsafe
            {
                global::vtkMaskFields* ptr = Module1.vtkMaskFields_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                global::vtkMaskFields* sptr = Module1.vtkMaskFields_NewInstance(ptr);
                cls = (IntPtr)sptr;
                return new vtkMaskFields( cls, false );
            }
        }

        
        /// <summary>
        /// Changes only the managed type of an existing wrapper; the returned object refers to the
        /// same native pointer as o, and no native object is created. A null argument throws
        /// NullReferenceException at GetNativePointer.
        /// </summary>
        public new static vtkMaskFields SafeDownCast(vtkObject o)
        {
            IntPtr cls;
            unsafe {
                // The generic object cast is the one that raises ApplicationException on zero in
                // this method.
                global::vtkObject* optr = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)(o.GetNativePointer()).ToPointer());
                if ((IntPtr) optr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                global::vtkMaskFields* ptr = Module1.vtkMaskFields_SafeDownCast((global::vtkObjectBase*)((IntPtr)(optr)).ToPointer());
                cls = (IntPtr)ptr;
                return new vtkMaskFields( cls, false );
            }
        }

        
        /// <summary>
        /// Both strings are copied into unmanaged memory in the system ANSI code page, so
        /// characters that code page lacks do not reach the native side intact. The native call
        /// receives location first and name second, the reverse of the allocation order.
        /// </summary>
        public void CopyFieldOn(string fieldLoc, string name)
        {
            unsafe {
                sbyte* sptr_name = (sbyte*)(Marshal.StringToHGlobalAnsi(name)).ToPointer();
                sbyte* sptr_fieldLoc = (sbyte*)(Marshal.StringToHGlobalAnsi(fieldLoc)).ToPointer();
                global::vtkMaskFields* ptr = Module1.vtkMaskFields_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMaskFields_CopyFieldOn(ptr, sptr_fieldLoc, sptr_name);
                // Both buffers are freed right after the native call returns, so the native side
                // may use the pointers only during the call. The order of the two frees does not
                // matter.
                Marshal.FreeHGlobal((IntPtr) sptr_fieldLoc);
                Marshal.FreeHGlobal((IntPtr) sptr_name);
            }
        }

        
        /// <summary>
        /// Only the name needs an unmanaged ANSI copy; the integer location code is forwarded
        /// directly.
        /// </summary>
        public void CopyFieldOn(int fieldLocation, string name)
        {
            unsafe {
                sbyte* sptr_name = (sbyte*)(Marshal.StringToHGlobalAnsi(name)).ToPointer();
                global::vtkMaskFields* ptr = Module1.vtkMaskFields_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMaskFields_CopyFieldOn(ptr, @fieldLocation, sptr_name);
                // The name buffer lives only for the duration of the native call and is released
                // immediately afterwards.
                Marshal.FreeHGlobal((IntPtr) sptr_name);
            }
        }

        
        /// <summary>
        /// Mirrors the string form of CopyFieldOn. Name and location are copied to ANSI buffers,
        /// passed location first to the off switch, and then both are freed.
        /// </summary>
        public void CopyFieldOff(string fieldLoc, string name)
        {
            unsafe {
                sbyte* sptr_name = (sbyte*)(Marshal.StringToHGlobalAnsi(name)).ToPointer();
                sbyte* sptr_fieldLoc = (sbyte*)(Marshal.StringToHGlobalAnsi(fieldLoc)).ToPointer();
                global::vtkMaskFields* ptr = Module1.vtkMaskFields_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMaskFields_CopyFieldOff(ptr, sptr_fieldLoc, sptr_name);
                Marshal.FreeHGlobal((IntPtr) sptr_fieldLoc);
                Marshal.FreeHGlobal((IntPtr) sptr_name);
            }
        }

        
        /// <summary>
        /// Integer form of CopyFieldOff: the location code goes through unchanged, and only the
        /// name is copied to an ANSI buffer, which is freed once the call returns.
        /// </summary>
        public void CopyFieldOff(int fieldLocation, string name)
        {
            unsafe {
                sbyte* sptr_name = (sbyte*)(Marshal.StringToHGlobalAnsi(name)).ToPointer();
                global::vtkMaskFields* ptr = Module1.vtkMaskFields_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMaskFields_CopyFieldOff(ptr, @fieldLocation, sptr_name);
                Marshal.FreeHGlobal((IntPtr) sptr_name);
            }
        }

        
        /// <summary>
        /// The attribute type and location strings are copied to unmanaged ANSI memory, passed
        /// location first, and freed once the native call returns.
        /// </summary>
        public void CopyAttributeOn(string attributeLoc, string attributeType)
        {
            unsafe {
                sbyte* sptr_attributeType = (sbyte*)(Marshal.StringToHGlobalAnsi(attributeType)).ToPointer();
                sbyte* sptr_attributeLoc = (sbyte*)(Marshal.StringToHGlobalAnsi(attributeLoc)).ToPointer();
                global::vtkMaskFields* ptr = Module1.vtkMaskFields_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMaskFields_CopyAttributeOn(ptr, sptr_attributeLoc, sptr_attributeType);
                Marshal.FreeHGlobal((IntPtr) sptr_attributeLoc);
                Marshal.FreeHGlobal((IntPtr) sptr_attributeType);
            }
        }

        
        /// <summary>
        /// Both arguments are plain integers, so no unmanaged memory is allocated and the codes
        /// reach the native call as given.
        /// </summary>
        public void CopyAttributeOn(int attributeLocation, int attributeType)
        {
            unsafe {
                global::vtkMaskFields* ptr = Module1.vtkMaskFields_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMaskFields_CopyAttributeOn(ptr, attributeLocation, attributeType);
            }
        }

        
        /// <summary>
        /// Off switch matching the string form of CopyAttributeOn, with the same allocate, call and
        /// free sequence for both strings.
        /// </summary>
        public void CopyAttributeOff(string attributeLoc, string attributeType)
        {
            unsafe {
                sbyte* sptr_attributeType = (sbyte*)(Marshal.StringToHGlobalAnsi(attributeType)).ToPointer();
                sbyte* sptr_attributeLoc = (sbyte*)(Marshal.StringToHGlobalAnsi(attributeLoc)).ToPointer();
                global::vtkMaskFields* ptr = Module1.vtkMaskFields_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMaskFields_CopyAttributeOff(ptr, sptr_attributeLoc, sptr_attributeType);
                Marshal.FreeHGlobal((IntPtr) sptr_attributeLoc);
                Marshal.FreeHGlobal((IntPtr) sptr_attributeType);
            }
        }

        
        /// <summary>
        /// Integer codes are forwarded as they are, with no marshaling, to the native off switch.
        /// </summary>
        public void CopyAttributeOff(int attributeLocation, int attributeType)
        {
            unsafe {
                global::vtkMaskFields* ptr = Module1.vtkMaskFields_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMaskFields_CopyAttributeOff(ptr, attributeLocation, attributeType);
            }
        }

        
        /// <summary>
        /// Takes no arguments beyond the downcast pointer. The Fields and Attributes methods below
        /// follow the same pattern, each forwarding one global switch to the native object.
        /// </summary>
        public void CopyFieldsOff()
        {
            unsafe {
                global::vtkMaskFields* ptr = Module1.vtkMaskFields_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMaskFields_CopyFieldsOff(ptr);
            }
        }

        
        public void CopyAttributesOff()
        {
            unsafe {
                global::vtkMaskFields* ptr = Module1.vtkMaskFields_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMaskFields_CopyAttributesOff(ptr);
            }
        }

        
        public void CopyFieldsOn()
        {
            unsafe {
                global::vtkMaskFields* ptr = Module1.vtkMaskFields_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMaskFields_CopyFieldsOn(ptr);
            }
        }

        
        public void CopyAttributesOn()
        {
            unsafe {
                global::vtkMaskFields* ptr = Module1.vtkMaskFields_SafeDownCast((global::vtkObjectBase*)(m_instance.ToPointer()));
                if ((IntPtr)ptr == IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
                Module1.vtkMaskFields_CopyAttributesOn(ptr);
            }
        }

        
        /// <summary>
        /// Calls the base constructor with false, then creates the native object through Module1
        /// and stores its pointer via SetNativePointer.
        /// </summary>
        public vtkMaskFields() : base(false) {
            bool created = false;
            try {
                unsafe {
                    IntPtr intptr_tmp = new IntPtr(Module1.vtkMaskFields_New() );
                    SetNativePointer(intptr_tmp);
                }
                created = true;
            }
            finally {
                // If New or SetNativePointer throws, created is still false, so base.Dispose(true)
                // cleans up the partly built wrapper before the exception propagates.
                if (!created) base.Dispose(true);
            }

        }

        /// <summary>
        /// The flag is simply handed to the base constructor; no native object is created.
        /// </summary>
        public vtkMaskFields(bool donothing) : base(donothing) { }

        /// <summary>
        /// Adopts a native pointer created elsewhere. NewInstance and SafeDownCast build their
        /// wrappers through it.
        /// </summary>
        public vtkMaskFields(System.IntPtr native, bool bConst) : base(native, bConst) { }

        void DesignerInitialize()
        {
        }

        #region Dispose Pattern Implementation
        /// <summary>
        /// Has no resources beyond those of the base class, so each path forwards the disposing
        /// flag unchanged.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                // The empty try with the call in finally stops a thread abort on the .NET
                // Framework from interrupting base.Dispose.
                try {} 
                finally{
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
        #endregion ~Dispose Pattern Implementation
    }
}
