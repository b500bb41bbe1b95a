/*
 * Wraps a native bit-array iterator in a managed class. Every instance method first re-casts the
 * stored native pointer to the iterator type through Module1 and throws ApplicationException if
 * that cast yields null. It then forwards its arguments to one Module1 entry point and converts
 * the result. Pointer results become new managed wrappers built with the (IntPtr, bool)
 * constructor, and the class name is copied out with Marshal. The default constructor creates the
 * native object and hands its pointer to the base class, and Dispose passes cleanup on to the
 * base.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {

    public class vtkBitArrayIterator : vtkArrayIterator {
        public unsafe string GetClassName () {
            // The cast is repeated on every call, not cached. An instance whose native pointer
            // does not cast to this class fails here with ApplicationException before any other
            // native call is made.
            global::vtkBitArrayIterator *__native = Module1.vtkBitArrayIteratorSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            // The class name getter works on the common base type, so the pointer is widened back
            // to vtkObjectBase before it is called.
            global::vtkObjectBase * __native0 = (global::vtkObjectBase *) __native;
            sbyte * __result0 = Module1.vtkObjectBaseGetClassNamePtr ((__native0));
            IntPtr __result1 = new IntPtr (__result0);
            // PtrToStringAnsi copies the characters into a new managed string; a zero pointer
            // gives null.
            return Marshal.PtrToStringAnsi (__result1);
        }

        // Function modified by VTK.NET
        public unsafe vtkBitArrayIterator NewInstance () {
            global::vtkBitArrayIterator *__native = Module1.vtkBitArrayIteratorSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkBitArrayIterator * __result0 = Module1.vtkBitArrayIteratorNewInstance (__native);
            IntPtr __result1 = new IntPtr (__result0);
            // The new native object is wrapped with false as the second constructor argument, as
            // in the other pointer-returning methods here.
            return new vtkBitArrayIterator (__result1, false);
        }

        public static unsafe vtkBitArrayIterator SafeDownCast (vtkObject o) {
            // SafeDownCast is static and works from the argument's pointer, not this instance's.
            // It first checks that o's pointer casts to vtkObject and throws if it does not.
            global::vtkObject *__native0 = Module1.vtkObjectSafeDownCast ((global::vtkObjectBase *) o.GetNativePointer().ToPointer());
            if (__native0 == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkObjectBase * __native0_cast = (global::vtkObjectBase *) __native0;
            // Only the earlier cast is tested; the pointer returned here is wrapped without a
            // further null check.
            global::vtkBitArrayIterator * __result0 = Module1.vtkBitArrayIteratorSafeDownCast (__native0_cast);
            IntPtr __result1 = new IntPtr(__result0);
            return new vtkBitArrayIterator (__result1, false);
        }

        public unsafe vtkAbstractArray GetArray () {
            global::vtkBitArrayIterator *__native = Module1.vtkBitArrayIteratorSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkAbstractArray * __result0 = Module1.vtkBitArrayIteratorGetArray (__native);
            IntPtr __result1 = new IntPtr (__result0);
            // Each call builds a fresh vtkAbstractArray wrapper from whatever pointer the native
            // call returns, so two calls give two distinct managed objects.
            return new vtkAbstractArray (__result1, false);
        }

        public unsafe int GetValue (int id) {
            global::vtkBitArrayIterator *__native = Module1.vtkBitArrayIteratorSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            // id is passed through unchecked, so any range rule is left to the native call.
            return Module1.vtkBitArrayIteratorGetValueId (__native, id);
        }

        public unsafe int GetNumberOfTuples () {
            global::vtkBitArrayIterator *__native = Module1.vtkBitArrayIteratorSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            return Module1.vtkBitArrayIteratorGetNumberOfTuples (__native);
        }

        public unsafe int GetNumberOfValues () {
            global::vtkBitArrayIterator *__native = Module1.vtkBitArrayIteratorSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            return Module1.vtkBitArrayIteratorGetNumberOfValues (__native);
        }

        public unsafe int GetNumberOfComponents () {
            global::vtkBitArrayIterator *__native = Module1.vtkBitArrayIteratorSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            return Module1.vtkBitArrayIteratorGetNumberOfComponents (__native);
        }

        public unsafe int GetDataTypeSize () {
            global::vtkBitArrayIterator *__native = Module1.vtkBitArrayIteratorSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            return Module1.vtkBitArrayIteratorGetDataTypeSize (__native);
        }

        public unsafe void SetValue (int id, int value) {
            global::vtkBitArrayIterator *__native = Module1.vtkBitArrayIteratorSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            // As in GetValue, neither id nor value is checked on the managed side before the
            // native write.
            Module1.vtkBitArrayIteratorSetValueIdValue (__native, id, value);
        }

        // Default constructor
        public unsafe vtkBitArrayIterator ()
          : base (false)
        {
            // _preallocated records whether creation and SetNativePointer both finished. If either
            // throws, the finally block sees false and runs base.Dispose(true) before the
            // exception leaves the constructor, so a half-built wrapper is released.
            bool _preallocated = false;
            
            try {
                global::vtkBitArrayIterator * __result0 = Module1.new_vtkBitArrayIterator ();
                IntPtr __result1 = new IntPtr (__result0);
                base.SetNativePointer (__result1);
                _preallocated = true;
            } finally {
                if (!_preallocated)
                    base.Dispose (true);
            }
        }

        // Function added for VTK.NET
        public vtkBitArrayIterator ([MarshalAs(UnmanagedType.U1)] bool donothing)
          : base (donothing)
        {
        }

        // Function added for VTK.NET
        public vtkBitArrayIterator (IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
          : base (native, bConst)
        {
        }

        // Function added for VTK.NET
        private void AfterConstruction ()
        {
        }

        protected override void Dispose ([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            // On the disposing path the empty try has nothing of its own to release, and the
            // finally makes sure base.Dispose(true) runs. The finalizer path passes false straight
            // to the base.
            if (disposing) {
                try {
                } finally {
                    base.Dispose (true);
                }
            } else {
                base.Dispose (false);
            }
        }
    }

}
