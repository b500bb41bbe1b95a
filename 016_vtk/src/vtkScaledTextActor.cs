/*
 * Wraps a native scaled text actor and derives from vtkTextActor, so all of that class's public
 * setters and getters are available on it as well. Its own methods check m_instance through
 * Module1.azc rather than bbe, throw ApplicationException on zero, and return new wrappers for
 * pointers from azd or a cast. The parameterless constructor creates the native object through
 * aze. It calls vtkTextActor(bool) with false, so vtkTextActor's bbk construction path does not
 * run.
 */
namespace vtk
{
    using System;
    public class vtkScaledTextActor : vtkTextActor
    {
        /// <summary>
        /// Declared new, so it hides vtkTextActor.GetClassName. A call through a vtkTextActor-typed
        /// reference runs that version with bbe; only a vtkScaledTextActor-typed reference reaches
        /// this one with azc.
        /// </summary>
        public new unsafe string GetClassName()
        {
            global::vtkScaledTextActor* native;
            global::System.IntPtr namePtr;
            sbyte* name;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.azc(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            name = global::Module1.om(((global::vtkObjectBase*)(native)));
            namePtr = new global::System.IntPtr(((void*)(name)));
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePtr);
        }
        /// <summary>
        /// Returns a vtkScaledTextActor wrapper for azd's result. Calling vtkTextActor.NewInstance
        /// on the same object instead would go through bbf and give a vtkTextActor wrapper.
        /// </summary>
        public new unsafe vtkScaledTextActor NewInstance()
        {
            global::vtkScaledTextActor* native;
            global::System.IntPtr resultPtr;
            global::vtkScaledTextActor* result;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.azc(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.azd(native);
            resultPtr = new global::System.IntPtr(((void*)(result)));
            return new vtkScaledTextActor(resultPtr, false);
        }
        /// <summary>
        /// Accepts any vtkObject wrapper. A zero from pp throws, the azc result is wrapped
        /// unchecked, and a null o throws NullReferenceException before either step.
        /// </summary>
        public static new unsafe vtkScaledTextActor SafeDownCast(vtkObject o)
        {
            global::vtkObject* nativeObject;
            global::System.IntPtr resultPtr;
            global::vtkScaledTextActor* result;
            global::System.IntPtr objectPtr;
            objectPtr = ((vtkObjectBase)(o)).GetNativePointer();
            nativeObject = global::Module1.pp(((global::vtkObjectBase*)(objectPtr.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(nativeObject))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.azc(((global::vtkObjectBase*)(nativeObject)));
            resultPtr = new global::System.IntPtr(((void*)(result)));
            return new vtkScaledTextActor(resultPtr, false);
        }
        /// <summary>
        /// If anything inside try fails, base.Dispose(true) runs before the exception leaves, so no
        /// partly built object reaches the caller.
        /// </summary>
        public unsafe vtkScaledTextActor() :
                base(false)
        {
            bool constructed;
            constructed = false;
            try
            {
                global::System.IntPtr nativePointer;
                nativePointer = new global::System.IntPtr(((void*)(global::Module1.aze())));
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
        public vtkScaledTextActor(bool donothing) :
                base(donothing)
        {
        }
        public vtkScaledTextActor(global::System.IntPtr native, bool bConst) :
                base(native, bConst)
        {
        }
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
