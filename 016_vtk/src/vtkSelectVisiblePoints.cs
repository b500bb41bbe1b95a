/*
 * Wraps a native vtkSelectVisiblePoints object held through m_instance. It lets .NET code read its
 * class name, create another of the same kind, cast to it, and set or read the renderer it works
 * with. Each instance method converts m_instance through Module1.azl and throws
 * ApplicationException on zero. SafeDownCast gives null, not an exception, when its final azl step
 * yields zero. The parameterless constructor creates the native object through azp.
 */
namespace vtk
{
    using System;
    public class vtkSelectVisiblePoints : vtkPolyDataAlgorithm
    {
        /// <summary>
        /// Returns null if om yields a zero pointer, since PtrToStringAnsi maps IntPtr.Zero to
        /// null.
        /// </summary>
        public new unsafe string GetClassName()
        {
            global::vtkSelectVisiblePoints* native;
            global::System.IntPtr namePtr;
            sbyte* name;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.azl(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            name = global::Module1.om(((global::vtkObjectBase*)(native)));
            namePtr = new global::System.IntPtr(((void*)(name)));
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePtr);
        }
        /// <summary>
        /// Wraps azm's result in a new vtkSelectVisiblePoints with false as its second argument,
        /// without checking it for zero.
        /// </summary>
        public new unsafe vtkSelectVisiblePoints NewInstance()
        {
            global::vtkSelectVisiblePoints* native;
            global::System.IntPtr resultPtr;
            global::vtkSelectVisiblePoints* result;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.azl(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.azm(native);
            resultPtr = new global::System.IntPtr(((void*)(result)));
            return new vtkSelectVisiblePoints(resultPtr, false);
        }
        public static new unsafe vtkSelectVisiblePoints SafeDownCast(vtkObject o)
        {
            global::vtkObject* nativeObject;
            global::System.IntPtr resultPtr;
            global::vtkSelectVisiblePoints* result;
            global::System.IntPtr objectPtr;
            objectPtr = ((vtkObjectBase)(o)).GetNativePointer();
            // The result of pp is checked before azl runs. A zero there throws; a zero from azl
            // returns null.
            nativeObject = global::Module1.pp(((global::vtkObjectBase*)(objectPtr.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(nativeObject))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.azl(((global::vtkObjectBase*)(nativeObject)));
            // Callers must therefore test the result for null; a wrapper is built only for a
            // non-zero pointer.
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(result))))
            {
                return null;
            }
            resultPtr = new global::System.IntPtr(((void*)(result)));
            return new vtkSelectVisiblePoints(resultPtr, false);
        }
        /// <summary>
        /// The renderer argument is converted through ow and checked before this object is. azn
        /// runs only once both pointers are non-zero. Passing null for ren throws
        /// NullReferenceException at GetNativePointer.
        /// </summary>
        public unsafe void SetRenderer(vtkRenderer ren)
        {
            global::vtkSelectVisiblePoints* native;
            global::vtkRenderer* nativeRenderer;
            global::System.IntPtr instance;
            global::System.IntPtr rendererPtr;
            rendererPtr = ((vtkObjectBase)(ren)).GetNativePointer();
            nativeRenderer = global::Module1.ow(((global::vtkObjectBase*)(rendererPtr.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(nativeRenderer))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            instance = m_instance;
            native = global::Module1.azl(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.azn(native, nativeRenderer);
        }
        /// <summary>
        /// Returns a new vtkRenderer wrapper around azo's pointer on each call, even when that
        /// pointer is zero. The result is therefore never the same .NET object that was passed to
        /// SetRenderer.
        /// </summary>
        public unsafe vtkRenderer GetRenderer()
        {
            global::vtkSelectVisiblePoints* native;
            global::System.IntPtr rendererPtr;
            global::vtkRenderer* renderer;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.azl(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            renderer = global::Module1.azo(native);
            rendererPtr = new global::System.IntPtr(((void*)(renderer)));
            return new vtkRenderer(rendererPtr, false);
        }
        /// <summary>
        /// azp creates the native object. If it or SetNativePointer throws, base.Dispose(true) runs
        /// in finally and the exception still propagates.
        /// </summary>
        public unsafe vtkSelectVisiblePoints() :
                base(false)
        {
            bool constructed;
            constructed = false;
            try
            {
                global::System.IntPtr nativePointer;
                nativePointer = new global::System.IntPtr(((void*)(global::Module1.azp())));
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
        public vtkSelectVisiblePoints(bool donothing) :
                base(donothing)
        {
        }
        /// <summary>
        /// Adopts a pointer without creating one. SafeDownCast reaches it only with a non-zero
        /// pointer; NewInstance reaches it with whatever azm returned.
        /// </summary>
        public vtkSelectVisiblePoints(global::System.IntPtr native, bool bConst) :
                base(native, bConst)
        {
        }
        /// <summary>
        /// Both paths forward the flag to the base; the try block is empty, so this class releases
        /// nothing of its own.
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
