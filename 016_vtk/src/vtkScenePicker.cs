/*
 * Wraps a native scene picker held through m_instance, giving its class name, a new object of the
 * same kind, and a cast from other vtkObject wrappers. Each instance method first converts
 * m_instance with Module1.azf and throws ApplicationException on zero. The parameterless
 * constructor creates the native object through azh. The IntPtr constructor adopts one that
 * already exists, which is how NewInstance and SafeDownCast return their results.
 */
namespace vtk
{
    using System;
    public class vtkScenePicker : vtkObject
    {
        /// <summary>
        /// PtrToStringAnsi builds a new managed string from the ANSI text at om's pointer on each
        /// call, stopping at the first zero byte.
        /// </summary>
        public new unsafe string GetClassName()
        {
            global::vtkScenePicker* native;
            global::System.IntPtr namePtr;
            sbyte* name;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.azf(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            name = global::Module1.om(((global::vtkObjectBase*)(native)));
            namePtr = new global::System.IntPtr(((void*)(name)));
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePtr);
        }
        /// <summary>
        /// The check guards this object only; the pointer azg returns goes straight into a new
        /// wrapper with false as its flag.
        /// </summary>
        public new unsafe vtkScenePicker NewInstance()
        {
            global::vtkScenePicker* native;
            global::System.IntPtr resultPtr;
            global::vtkScenePicker* result;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.azf(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.azg(native);
            resultPtr = new global::System.IntPtr(((void*)(result)));
            return new vtkScenePicker(resultPtr, false);
        }
        /// <summary>
        /// Static: o is checked through pp, then azf converts that result, which is wrapped even if
        /// it is zero. A null o throws NullReferenceException.
        /// </summary>
        public static new unsafe vtkScenePicker SafeDownCast(vtkObject o)
        {
            global::vtkObject* nativeObject;
            global::System.IntPtr resultPtr;
            global::vtkScenePicker* result;
            global::System.IntPtr objectPtr;
            objectPtr = ((vtkObjectBase)(o)).GetNativePointer();
            nativeObject = global::Module1.pp(((global::vtkObjectBase*)(objectPtr.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(nativeObject))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.azf(((global::vtkObjectBase*)(nativeObject)));
            resultPtr = new global::System.IntPtr(((void*)(result)));
            return new vtkScenePicker(resultPtr, false);
        }
        /// <summary>
        /// azh makes the native object. If it or SetNativePointer throws, the finally block
        /// disposes the base before the exception propagates.
        /// </summary>
        public unsafe vtkScenePicker() :
                base(false)
        {
            bool constructed;
            constructed = false;
            try
            {
                global::System.IntPtr nativePointer;
                nativePointer = new global::System.IntPtr(((void*)(global::Module1.azh())));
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
        public vtkScenePicker(bool donothing) :
                base(donothing)
        {
        }
        public vtkScenePicker(global::System.IntPtr native, bool bConst) :
                base(native, bConst)
        {
        }
        /// <summary>
        /// The class has no fields of its own, so both branches only forward the flag to the base
        /// Dispose.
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
