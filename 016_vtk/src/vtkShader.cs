/*
 * Wraps a native shader object held through m_instance. It reads the class name, makes a new
 * object of the same kind, attaches a vtkXMLShader, and asks about shader variables by name and
 * about the scope value. Each instance method converts m_instance through Module1.azq and throws
 * ApplicationException on zero. The three name-based queries copy the .NET string into a temporary
 * ANSI buffer with StringToHGlobalAnsi, make one native call with it, release it with FreeHGlobal
 * and return the int result unchanged. The parameterless constructor creates the native object
 * through ox.
 */
namespace vtk
{
    using System;
    public class vtkShader : vtkObject
    {
        /// <summary>
        /// The string is read from om's pointer with PtrToStringAnsi, stopping at the first zero
        /// byte.
        /// </summary>
        public new unsafe string GetClassName()
        {
            global::vtkShader* native;
            global::System.IntPtr namePtr;
            sbyte* name;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.azq(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            name = global::Module1.om(((global::vtkObjectBase*)(native)));
            namePtr = new global::System.IntPtr(((void*)(name)));
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePtr);
        }
        /// <summary>
        /// azr's pointer is wrapped in a new vtkShader with bConst false; no zero check is made on
        /// it.
        /// </summary>
        public new unsafe vtkShader NewInstance()
        {
            global::vtkShader* native;
            global::System.IntPtr resultPtr;
            global::vtkShader* result;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.azq(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.azr(native);
            resultPtr = new global::System.IntPtr(((void*)(result)));
            return new vtkShader(resultPtr, false);
        }
        /// <summary>
        /// arg0 goes through azs and this object through azq, in that order. Either zero throws,
        /// and azt is called only when both succeed. A null arg0 throws NullReferenceException at
        /// GetNativePointer.
        /// </summary>
        public unsafe void SetXMLShader(vtkXMLShader arg0)
        {
            global::vtkShader* native;
            global::vtkXMLShader* nativeShader;
            global::System.IntPtr instance;
            global::System.IntPtr shaderPtr;
            shaderPtr = ((vtkObjectBase)(arg0)).GetNativePointer();
            nativeShader = global::Module1.azs(((global::vtkObjectBase*)(shaderPtr.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(nativeShader))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            instance = m_instance;
            native = global::Module1.azq(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.azt(native, nativeShader);
        }
        /// <summary>
        /// The ANSI copy of name is made before the downcast check and freed only after azu
        /// returns, so azu sees valid text for the whole call but must not keep the pointer. A null
        /// name gives a zero buffer, which is passed to azu as is and which FreeHGlobal ignores.
        /// </summary>
        public unsafe int HasShaderVariable(string name)
        {
            global::vtkShader* native;
            sbyte* nativeName;
            global::System.IntPtr namePtr;
            global::System.IntPtr instance;
            global::System.IntPtr buffer;
            // Characters with no match in the system ANSI code page may be replaced during this
            // copy, so the native side can see a different name than the .NET string holds.
            buffer = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(name);
            nativeName = ((sbyte*)(buffer.ToPointer()));
            instance = m_instance;
            native = global::Module1.azq(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            int result;
            result = global::Module1.azu(native, nativeName);
            namePtr = new global::System.IntPtr(((void*)(nativeName)));
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal(namePtr);
            return result;
        }
        /// <summary>
        /// Uses the same buffer lifetime as HasShaderVariable: the buffer is allocated before the
        /// check, passed to azw and freed after the call. The int from azw is returned without
        /// change.
        /// </summary>
        public unsafe int GetShaderVariableSize(string name)
        {
            global::vtkShader* native;
            sbyte* nativeName;
            global::System.IntPtr namePtr;
            global::System.IntPtr instance;
            global::System.IntPtr buffer;
            buffer = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(name);
            nativeName = ((sbyte*)(buffer.ToPointer()));
            instance = m_instance;
            native = global::Module1.azq(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            int result;
            result = global::Module1.azw(native, nativeName);
            namePtr = new global::System.IntPtr(((void*)(nativeName)));
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal(namePtr);
            return result;
        }
        /// <summary>
        /// Follows the same steps with azx; the int it returns is passed to the caller without any
        /// mapping to a .NET type.
        /// </summary>
        public unsafe int GetShaderVariableType(string name)
        {
            global::vtkShader* native;
            sbyte* nativeName;
            global::System.IntPtr namePtr;
            global::System.IntPtr instance;
            global::System.IntPtr buffer;
            buffer = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(name);
            nativeName = ((sbyte*)(buffer.ToPointer()));
            instance = m_instance;
            native = global::Module1.azq(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            int result;
            result = global::Module1.azx(native, nativeName);
            namePtr = new global::System.IntPtr(((void*)(nativeName)));
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal(namePtr);
            return result;
        }
        /// <summary>
        /// Returns azz's int directly; the wrapper defines no named values for it.
        /// </summary>
        public unsafe int GetScope()
        {
            global::vtkShader* native;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.azq(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.azz(native);
        }
        /// <summary>
        /// ox creates the native object. If it or SetNativePointer throws, the finally block runs
        /// base.Dispose(true) and the exception continues out of the constructor.
        /// </summary>
        public unsafe vtkShader() :
                base(false)
        {
            bool constructed;
            constructed = false;
            try
            {
                global::System.IntPtr nativePointer;
                nativePointer = new global::System.IntPtr(((void*)(global::Module1.ox())));
                SetNativePointer(nativePointer);
                constructed = true;
            }
            finally
            {
                if ((constructed == false))
                {
                    base.Dispose(true);
                }
            }
        }
        public vtkShader(bool donothing) :
                base(donothing)
        {
        }
        /// <summary>
        /// NewInstance builds its result through this constructor, with bConst false.
        /// </summary>
        public vtkShader(global::System.IntPtr native, bool bConst) :
                base(native, bConst)
        {
        }
        /// <summary>
        /// Only forwards the flag to the base Dispose; the try block is empty.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if ((disposing == true))
            {
                try
                {
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
    }
}
