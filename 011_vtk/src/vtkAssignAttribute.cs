/*
 * Wraps a native object through m_instance. Every method converts the pointer with Module1.sk and
 * throws ApplicationException on a null result. The three Assign overloads all call Module1.sn. C#
 * picks the matching native overload by argument types: three strings, a string with two ints, or
 * three ints. String arguments are copied into unmanaged ANSI buffers that are freed after the
 * native call returns.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkAssignAttribute : vtkPassInputTypeAlgorithm
    {
        public unsafe string GetClassName()
        {
            var her = Module1.sk((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            return Marshal.PtrToStringAnsi(new IntPtr((void*)Module1.qj((global::vtkObjectBase*)her)));
        }

        public unsafe vtkAssignAttribute NewInstance()
        {
            var her = Module1.sk((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // The new wrapper adopts the pointer from Module1.sl with bConst false.
            return new vtkAssignAttribute(new IntPtr((void*)Module1.sl(her)), false);
        }

        public static unsafe vtkAssignAttribute SafeDownCast(vtkObject o)
        {
            var her = Module1.py((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // Module1.sk runs on the converted pointer only after Module1.py succeeds.
            return new vtkAssignAttribute(new IntPtr((void*)Module1.sk((global::vtkObjectBase*)her)), false);
        }

        public unsafe void Assign(string name, string attributeType, string attributeLoc)
        {
            // All three strings are copied to unmanaged memory before the instance check, and they
            // must stay allocated until Module1.sn returns.
            IntPtr nam = Marshal.StringToHGlobalAnsi(name);
            IntPtr attributeTyp = Marshal.StringToHGlobalAnsi(attributeType);
            IntPtr attributeLo = Marshal.StringToHGlobalAnsi(attributeLoc);
            var her = Module1.sk((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // The argument order is name, attribute type, attribute location.
            Module1.sn(her, (sbyte*)nam.ToPointer(), (sbyte*)attributeTyp.ToPointer(), (sbyte*)attributeLo.ToPointer());
            Marshal.FreeHGlobal(new IntPtr(nam.ToPointer()));
            Marshal.FreeHGlobal(new IntPtr(attributeTyp.ToPointer()));
            // Each of the three buffers is freed exactly once after the call, whatever its size.
            Marshal.FreeHGlobal(new IntPtr(attributeLo.ToPointer()));
        }

        public unsafe void Assign(string fieldName, int attributeType, int attributeLoc)
        {
            IntPtr field = Marshal.StringToHGlobalAnsi(fieldName);
            var her = Module1.sk((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // Only the field name needs marshaling, and the two ints pass by value, so there is
            // one buffer to free.
            Module1.sn(her, (sbyte*)field.ToPointer(), attributeType, attributeLoc);
            Marshal.FreeHGlobal(new IntPtr(field.ToPointer()));
        }

        public unsafe void Assign(int inputAttributeType, int attributeType, int attributeLoc)
        {
            var her = Module1.sk((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // No buffers are involved here, so nothing needs freeing after the call.
            Module1.sn(her, inputAttributeType, attributeType, attributeLoc);
        }

        public unsafe vtkAssignAttribute() : base(false)
        {
            bool flag = false;
            try
            {
                this.SetNativePointer(new IntPtr((void*)Module1.sm()));
                flag = true;
            }
            finally
            {
                // If Module1.sm or SetNativePointer throws, flag is still false and the base is
                // disposed before the exception leaves the constructor.
                if (!flag)
                    base.Dispose(true);
            }
        }

        public vtkAssignAttribute([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        public vtkAssignAttribute(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            // Both branches forward the same value, so this is base.Dispose(disposing).
            if (disposing)
                base.Dispose(true);
            else
                base.Dispose(false);
        }
    }
}
