/*
 * Wraps a native collection held through m_instance: it reads the class name, makes another object
 * of the same kind, casts a wrapper to this type, adds render windows and steps through them. Each
 * instance method first passes m_instance through Module1.awk and throws ApplicationException on
 * zero, so no further native call follows a failed check. Returned native pointers are wrapped in
 * new objects through the (IntPtr, bool) constructor. Only the parameterless constructor creates a
 * native object, through awo.
 */
namespace vtk
{
    using System;
    public class vtkRenderWindowCollection : vtkCollection
    {
        /// <summary>
        /// Reads the text at the pointer om yields for the checked object. PtrToStringAnsi copies
        /// it into a managed string up to the first zero byte, and gives null if that pointer is
        /// zero.
        /// </summary>
        public new unsafe string GetClassName()
        {
            global::vtkRenderWindowCollection* native;
            global::System.IntPtr namePtr;
            sbyte* name;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.awk(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            name = global::Module1.om(((global::vtkObjectBase*)(native)));
            namePtr = new global::System.IntPtr(((void*)(name)));
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(namePtr);
        }
        /// <summary>
        /// Wraps whatever awl returns in a new, separate vtkRenderWindowCollection with false as
        /// its second argument. That result is not compared with zero, so a zero from awl still
        /// gives a wrapper.
        /// </summary>
        public new unsafe vtkRenderWindowCollection NewInstance()
        {
            global::vtkRenderWindowCollection* native;
            global::System.IntPtr resultPtr;
            global::vtkRenderWindowCollection* result;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.awk(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.awl(native);
            resultPtr = new global::System.IntPtr(((void*)(result)));
            return new vtkRenderWindowCollection(resultPtr, false);
        }
        /// <summary>
        /// Static, so it needs no instance. A null o throws NullReferenceException at
        /// GetNativePointer before any native code runs. Otherwise the pp result is checked for
        /// zero, but the awk result is wrapped as it comes.
        /// </summary>
        public static new unsafe vtkRenderWindowCollection SafeDownCast(vtkObject o)
        {
            global::vtkObject* nativeObject;
            global::System.IntPtr resultPtr;
            global::vtkRenderWindowCollection* result;
            global::System.IntPtr objectPtr;
            objectPtr = ((vtkObjectBase)(o)).GetNativePointer();
            nativeObject = global::Module1.pp(((global::vtkObjectBase*)(objectPtr.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(nativeObject))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = global::Module1.awk(((global::vtkObjectBase*)(nativeObject)));
            resultPtr = new global::System.IntPtr(((void*)(result)));
            return new vtkRenderWindowCollection(resultPtr, false);
        }
        /// <summary>
        /// Checks the item through xd before this object through awk, so when both would fail, the
        /// argument's check is the one that throws. awm runs only after both checks pass, and a
        /// null a throws NullReferenceException before either check.
        /// </summary>
        public new unsafe void AddItem(vtkRenderWindow a)
        {
            global::vtkRenderWindowCollection* native;
            global::vtkRenderWindow* nativeItem;
            global::System.IntPtr instance;
            global::System.IntPtr itemPtr;
            itemPtr = ((vtkObjectBase)(a)).GetNativePointer();
            nativeItem = global::Module1.xd(((global::vtkObjectBase*)(itemPtr.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(nativeItem))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            instance = m_instance;
            native = global::Module1.awk(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.awm(native, nativeItem);
        }
        /// <summary>
        /// Every call builds a fresh vtkRenderWindow wrapper, so two calls that reach the same
        /// native window give two distinct .NET objects. The pointer from awn is wrapped even when
        /// it is zero.
        /// </summary>
        public new unsafe vtkRenderWindow GetNextItem()
        {
            global::vtkRenderWindowCollection* native;
            global::System.IntPtr itemPtr;
            global::vtkRenderWindow* item;
            global::System.IntPtr instance;
            instance = m_instance;
            native = global::Module1.awk(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((global::System.IntPtr.Zero == ((global::System.IntPtr)(native))))
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            item = global::Module1.awn(native);
            itemPtr = new global::System.IntPtr(((void*)(item)));
            return new vtkRenderWindow(itemPtr, false);
        }
        /// <summary>
        /// If awo or SetNativePointer throws, constructed stays false and the finally block runs
        /// base.Dispose(true). There is no catch, so the exception still leaves the constructor and
        /// the caller never gets a half-built wrapper.
        /// </summary>
        public unsafe vtkRenderWindowCollection() :
                base(false)
        {
            bool constructed;
            constructed = false;
            try
            {
                global::System.IntPtr nativePointer;
                nativePointer = new global::System.IntPtr(((void*)(global::Module1.awo())));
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
        /// <summary>
        /// Makes no native call; the flag goes to the base unchanged.
        /// </summary>
        public vtkRenderWindowCollection(bool donothing) :
                base(donothing)
        {
        }
        /// <summary>
        /// Adopts an existing native pointer instead of creating one. NewInstance and SafeDownCast
        /// build their results through it with bConst set to false.
        /// </summary>
        public vtkRenderWindowCollection(global::System.IntPtr native, bool bConst) :
                base(native, bConst)
        {
        }
        /// <summary>
        /// Passes the disposing flag through unchanged. Because the try block is empty, the finally
        /// block always reaches base.Dispose(true) on the disposing path.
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
