/*
 * Wraps a native scalar bar actor held through m_instance and exposes its class name, a fresh
 * instance, a cast from any vtkObject wrapper, and two orientation switches. Each instance method
 * passes m_instance through Module1.ayh and throws ApplicationException if that gives zero, before
 * making its one further native call. The parameterless constructor creates the native object
 * through ayl. The other constructors adopt a pointer or pass a flag to the base.
 */
namespace vtk
{
    using System;
    public class vtkScalarBarActor : vtkActor2D
    {
        /// <summary>
        /// The ANSI text at om's pointer becomes a managed string; a zero pointer yields null
        /// rather than an exception.
        /// </summary>
        public new unsafe string GetClassName()
        {
            global::vtkScalarBarActor* native;
            global::System.IntPtr namePtr;
            sbyte* name;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.ayh(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            name = global::Module1.om(((global::vtkObjectBase*)(native)));
            namePtr = new global::System.IntPtr(((void*)(name)));
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePtr);
        }
        /// <summary>
        /// The returned wrapper holds the pointer from ayi, not this object's pointer, and is built
        /// with false as its second argument.
        /// </summary>
        public new unsafe vtkScalarBarActor NewInstance()
        {
            global::vtkScalarBarActor* native;
            global::System.IntPtr resultPtr;
            global::vtkScalarBarActor* result;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.ayh(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.ayi(native);
            resultPtr = new global::System.IntPtr(((void*)(result)));
            return new vtkScalarBarActor(resultPtr, false);
        }
        /// <summary>
        /// Works in two steps: pp on the argument's pointer, checked for zero, then ayh on that
        /// result, which is wrapped without a check. A null o throws NullReferenceException at
        /// GetNativePointer.
        /// </summary>
        public static new unsafe vtkScalarBarActor SafeDownCast(vtkObject o)
        {
            global::vtkObject* nativeObject;
            global::System.IntPtr resultPtr;
            global::vtkScalarBarActor* result;
            global::System.IntPtr objectPtr;
            objectPtr = ((vtkObjectBase)(o)).GetNativePointer();
            nativeObject = global::Module1.pp(((global::vtkObjectBase*)(objectPtr.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(nativeObject))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.ayh(((global::vtkObjectBase*)(nativeObject)));
            resultPtr = new global::System.IntPtr(((void*)(result)));
            return new vtkScalarBarActor(resultPtr, false);
        }
        /// <summary>
        /// Takes no argument, so ayj alone decides what is set. This wrapper keeps no orientation
        /// state of its own, so repeated calls simply repeat the native call.
        /// </summary>
        public unsafe void SetOrientationToHorizontal()
        {
            global::vtkScalarBarActor* native;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.ayh(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.ayj(native);
        }
        /// <summary>
        /// Has the same shape as SetOrientationToHorizontal but calls ayk; neither method reads the
        /// current orientation first.
        /// </summary>
        public unsafe void SetOrientationToVertical()
        {
            global::vtkScalarBarActor* native;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.ayh(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.ayk(native);
        }
        /// <summary>
        /// Creates the native object through ayl. A throw before constructed is set runs
        /// base.Dispose(true) in finally, and the exception then continues to the caller.
        /// </summary>
        public unsafe vtkScalarBarActor() :
                base(false)
        {
            bool constructed;
            constructed = false;
            try
            {
                global::System.IntPtr nativePointer;
                nativePointer = new global::System.IntPtr(((void*)(global::Module1.ayl())));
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
        public vtkScalarBarActor(bool donothing) :
                base(donothing)
        {
        }
        /// <summary>
        /// NewInstance and SafeDownCast use this constructor to wrap the pointers they receive,
        /// always with bConst false.
        /// </summary>
        public vtkScalarBarActor(global::System.IntPtr native, bool bConst) :
                base(native, bConst)
        {
        }
        /// <summary>
        /// The disposing path goes through an empty try so that base.Dispose(true) still runs from
        /// finally; the other path calls base.Dispose(false) directly.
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
