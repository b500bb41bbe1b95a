/*
 * Wraps a native object reached through m_instance and forwards configuration and queries to
 * Module1 routines. Each method converts m_instance with Module1.rl and throws
 * ApplicationException on a null result before any further native call. Setters copy each managed
 * string into an unmanaged ANSI buffer with StringToHGlobalAnsi, pass it with any component
 * indices, and free it with FreeHGlobal after the call returns. Getters pass an index or nothing
 * and convert a returned char pointer with PtrToStringAnsi, or return an int unchanged. The
 * wrapper keeps no state of its own, so every value read back comes from the native side.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkArrayCalculator : vtkDataSetAlgorithm
    {
        public unsafe string GetClassName()
        {
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            return Marshal.PtrToStringAnsi(new IntPtr((void*)Module1.qj((global::vtkObjectBase*)her)));
        }

        public unsafe vtkArrayCalculator NewInstance()
        {
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // The new wrapper adopts the pointer from Module1.rm with bConst false.
            return new vtkArrayCalculator(new IntPtr((void*)Module1.rm(her)), false);
        }

        public static unsafe vtkArrayCalculator SafeDownCast(vtkObject o)
        {
            // If o is null, o.GetNativePointer() throws NullReferenceException before any native
            // call.
            var her = Module1.py((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // Module1.rl runs on the result of Module1.py only after the null check has passed.
            return new vtkArrayCalculator(new IntPtr((void*)Module1.rl((global::vtkObjectBase*)her)), false);
        }

        public unsafe void AddScalarArrayName(string arrayName, int component)
        {
            // The buffer is allocated before the instance check, so it must stay valid until
            // Module1.rt returns. It is released only after that call.
            IntPtr array = Marshal.StringToHGlobalAnsi(arrayName);
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // component is passed through unchanged, and no range check is made on the managed
            // side.
            Module1.rt(her, (sbyte*)array.ToPointer(), component);
            Marshal.FreeHGlobal(new IntPtr(array.ToPointer()));
        }

        public unsafe void AddVectorArrayName(string arrayName, int component0, int component1, int component2)
        {
            IntPtr array = Marshal.StringToHGlobalAnsi(arrayName);
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // The three component indices go to Module1.ru in the order given, for example (0, 1,
            // 2).
            Module1.ru(her, (sbyte*)array.ToPointer(), component0, component1, component2);
            Marshal.FreeHGlobal(new IntPtr(array.ToPointer()));
        }

        public unsafe void AddScalarVariable(string variableName, string arrayName, int component)
        {
            // Two separate unmanaged buffers are allocated, one for each name. Each buffer is
            // freed once after Module1.rv returns.
            IntPtr var = Marshal.StringToHGlobalAnsi(variableName);
            IntPtr array = Marshal.StringToHGlobalAnsi(arrayName);
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // The arguments go to Module1.rv in this order: variable name, then array name, then
            // component.
            Module1.rv(her, (sbyte*)var.ToPointer(), (sbyte*)array.ToPointer(), component);
            Marshal.FreeHGlobal(new IntPtr(var.ToPointer()));
            // The two frees do not depend on each other, so their order does not matter.
            Marshal.FreeHGlobal(new IntPtr(array.ToPointer()));
        }

        public unsafe void AddVectorVariable(string variableName, string arrayName, int component0, int component1, int component2)
        {
            IntPtr var = Marshal.StringToHGlobalAnsi(variableName);
            IntPtr array = Marshal.StringToHGlobalAnsi(arrayName);
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // This is like AddScalarVariable but passes three component indices to Module1.rw
            // instead of one.
            Module1.rw(her, (sbyte*)var.ToPointer(), (sbyte*)array.ToPointer(), component0, component1, component2);
            Marshal.FreeHGlobal(new IntPtr(var.ToPointer()));
            Marshal.FreeHGlobal(new IntPtr(array.ToPointer()));
        }

        public unsafe void AddCoordinateScalarVariable(string variableName, int component)
        {
            IntPtr var = Marshal.StringToHGlobalAnsi(variableName);
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // Only a variable name and one component go to Module1.rx; no array name is passed.
            Module1.rx(her, (sbyte*)var.ToPointer(), component);
            Marshal.FreeHGlobal(new IntPtr(var.ToPointer()));
        }

        public unsafe void AddCoordinateVectorVariable(string variableName, int component0, int component1, int component2)
        {
            IntPtr var = Marshal.StringToHGlobalAnsi(variableName);
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // Only a variable name and three components go to Module1.ry; no array name is passed.
            Module1.ry(her, (sbyte*)var.ToPointer(), component0, component1, component2);
            Marshal.FreeHGlobal(new IntPtr(var.ToPointer()));
        }

        public unsafe void SetResultArrayName(string name)
        {
            IntPtr nam = Marshal.StringToHGlobalAnsi(name);
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // The name buffer is freed right after Module1.rz returns, so the native side gets the
            // text only for the length of this call.
            Module1.rz(her, (sbyte*)nam.ToPointer());
            Marshal.FreeHGlobal(new IntPtr(nam.ToPointer()));
        }

        public unsafe void SetAttributeModeToDefault()
        {
            // Each of the five SetAttributeModeTo methods calls its own Module1 routine with only
            // the converted instance. The managed side records nothing, so what
            // GetAttributeModeAsString reports comes from Module1.sa.
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.rn(her);
        }

        public unsafe void SetAttributeModeToUsePointData()
        {
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.ro(her);
        }

        public unsafe void SetAttributeModeToUseCellData()
        {
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.rp(her);
        }

        public unsafe void SetAttributeModeToUseVertexData()
        {
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.rq(her);
        }

        public unsafe void SetAttributeModeToUseEdgeData()
        {
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            Module1.rr(her);
        }

        public unsafe string GetAttributeModeAsString()
        {
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // A zero pointer from Module1.sa turns into a null string rather than an exception.
            return Marshal.PtrToStringAnsi(new IntPtr((void*)Module1.sa(her)));
        }

        public unsafe void RemoveAllVariables()
        {
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // No managed list is cleared here; the only effect comes from Module1.sb.
            Module1.sb(her);
        }

        public unsafe string GetScalarArrayName(int i)
        {
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // i is passed to Module1.sc unchecked. Whatever an index out of range yields, and
            // whether the result is a null or empty string, depends on the native side.
            return Marshal.PtrToStringAnsi(new IntPtr((void*)Module1.sc(her, i)));
        }

        public unsafe string GetVectorArrayName(int i)
        {
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // This has the same index handling and string conversion as GetScalarArrayName,
            // through Module1.sd.
            return Marshal.PtrToStringAnsi(new IntPtr((void*)Module1.sd(her, i)));
        }

        public unsafe string GetScalarVariableName(int i)
        {
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // This has the same unchecked index and ANSI conversion, through Module1.se.
            return Marshal.PtrToStringAnsi(new IntPtr((void*)Module1.se(her, i)));
        }

        public unsafe string GetVectorVariableName(int i)
        {
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // This has the same unchecked index and ANSI conversion, through Module1.sf.
            return Marshal.PtrToStringAnsi(new IntPtr((void*)Module1.sf(her, i)));
        }

        public unsafe int GetSelectedScalarComponent(int i)
        {
            var her = Module1.rl((global::vtkObjectBase*)m_instance.ToPointer());
            if (her == null) throw new ApplicationException("Could not downcast pointer to native class.");
            // The int from Module1.sg is returned as is; no string conversion is needed.
            return Module1.sg(her, i);
        }

        public unsafe vtkArrayCalculator() : base(false)
        {
            bool flag = false;
            try
            {
                this.SetNativePointer(new IntPtr((void*)Module1.rs()));
                flag = true;
            }
            finally
            {
                // A throw from Module1.rs or SetNativePointer leaves flag false, so the base is
                // disposed before the exception leaves the constructor.
                if (!flag)
                    base.Dispose(true);
            }
        }

        /// <summary>
        /// The flag is forwarded to the base constructor and no native object is created here.
        /// </summary>
        public vtkArrayCalculator([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
        {
        }

        /// <summary>
        /// This wraps a pointer that already exists; bConst is handed to the base unchanged.
        /// </summary>
        public vtkArrayCalculator(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
        {
        }

        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            // Both branches forward the same value, which amounts to base.Dispose(disposing).
            if (disposing)
                base.Dispose(true);
            else
                base.Dispose(false);
        }
    }
}
