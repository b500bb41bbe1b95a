/*
 * Exposes native byte-order swapping routines to managed code. The swap methods are static and
 * need no instance. Each one casts the caller's IntPtr to void* and forwards it, with a count or
 * word size where given, to one Module1 routine, so bytes are changed in memory the caller owns.
 * The instance members follow the same downcast, check and wrap pattern as the other wrappers.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {

    public class vtkByteSwap : vtkObject {
        public unsafe string GetClassName () {
            global::vtkByteSwap *__native = Module1.vtkByteSwapSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkObjectBase * __native0 = (global::vtkObjectBase *) __native;
            sbyte * __result0 = Module1.vtkObjectBaseGetClassNamePtr ((__native0));
            IntPtr __result1 = new IntPtr (__result0);
            return Marshal.PtrToStringAnsi (__result1);
        }

        // Function modified by VTK.NET
        public unsafe vtkByteSwap NewInstance () {
            global::vtkByteSwap *__native = Module1.vtkByteSwapSafeDownCast ((global::vtkObjectBase *) this.m_instance.ToPointer());
            
            if (__native == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkByteSwap * __result0 = Module1.vtkByteSwapNewInstance (__native);
            IntPtr __result1 = new IntPtr (__result0);
            return new vtkByteSwap (__result1, false);
        }

        /// <summary>
        /// Even though every swap method is static, SafeDownCast still produces an instance
        /// wrapper. It throws only when o's pointer fails the vtkObject cast.
        /// </summary>
        public static unsafe vtkByteSwap SafeDownCast (vtkObject o) {
            global::vtkObject *__native0 = Module1.vtkObjectSafeDownCast ((global::vtkObjectBase *) o.GetNativePointer().ToPointer());
            if (__native0 == null)
                throw new ApplicationException("Could not downcast pointer to native class.");
            global::vtkObjectBase * __native0_cast = (global::vtkObjectBase *) __native0;
            global::vtkByteSwap * __result0 = Module1.vtkByteSwapSafeDownCast (__native0_cast);
            IntPtr __result1 = new IntPtr(__result0);
            return new vtkByteSwap (__result1, false);
        }

        /// <summary>
        /// No managed check is made on p; it goes to the native routine as is. It must address at
        /// least two writable bytes that stay in place, for example pinned or unmanaged memory, for
        /// the whole call.
        /// </summary>
        public static unsafe void Swap2LE (IntPtr p) {
            Module1.vtkByteSwapSwap2LEp ((void *) p);
        }

        public static unsafe void Swap4LE (IntPtr p) {
            Module1.vtkByteSwapSwap4LEp ((void *) p);
        }

        /// <summary>
        /// Same contract as Swap2LE, but p must cover eight bytes.
        /// </summary>
        public static unsafe void Swap8LE (IntPtr p) {
            Module1.vtkByteSwapSwap8LEp ((void *) p);
        }

        /// <summary>
        /// num is an element count, not a byte count. Swap2LERange(p, 10) spans 20 bytes, while
        /// Swap8LERange(p, 10) spans 80, and the buffer must be at least that long.
        /// </summary>
        public static unsafe void Swap2LERange (IntPtr p, int num) {
            Module1.vtkByteSwapSwap2LERangepnum ((void *) p, num);
        }

        public static unsafe void Swap4LERange (IntPtr p, int num) {
            Module1.vtkByteSwapSwap4LERangepnum ((void *) p, num);
        }

        public static unsafe void Swap8LERange (IntPtr p, int num) {
            Module1.vtkByteSwapSwap8LERangepnum ((void *) p, num);
        }

        /// <summary>
        /// The BE variants take the same arguments as the LE ones. The managed side does not choose
        /// between them, so the caller picks by the byte order the data is stored in.
        /// </summary>
        public static unsafe void Swap2BE (IntPtr p) {
            Module1.vtkByteSwapSwap2BEp ((void *) p);
        }

        public static unsafe void Swap4BE (IntPtr p) {
            Module1.vtkByteSwapSwap4BEp ((void *) p);
        }

        public static unsafe void Swap8BE (IntPtr p) {
            Module1.vtkByteSwapSwap8BEp ((void *) p);
        }

        public static unsafe void Swap2BERange (IntPtr p, int num) {
            Module1.vtkByteSwapSwap2BERangepnum ((void *) p, num);
        }

        public static unsafe void Swap4BERange (IntPtr p, int num) {
            Module1.vtkByteSwapSwap4BERangepnum ((void *) p, num);
        }

        public static unsafe void Swap8BERange (IntPtr p, int num) {
            Module1.vtkByteSwapSwap8BERangepnum ((void *) p, num);
        }

        /// <summary>
        /// SwapVoidRange takes the element size at run time: numWords items of wordSize bytes each.
        /// For example, 4 words of size 8 span 32 bytes, which the buffer must cover.
        /// </summary>
        public static unsafe void SwapVoidRange (IntPtr buffer, int numWords, int wordSize) {
            Module1.vtkByteSwapSwapVoidRangebuffernumWordswordSize ((void *) buffer, numWords, wordSize);
        }

        // Default constructor
        public unsafe vtkByteSwap ()
          : base (false)
        {
            // If native creation or SetNativePointer throws, the flag stays false and
            // base.Dispose(true) runs in the finally before the exception escapes.
            bool _preallocated = false;
            
            try {
                global::vtkByteSwap * __result0 = Module1.new_vtkByteSwap ();
                IntPtr __result1 = new IntPtr (__result0);
                base.SetNativePointer (__result1);
                _preallocated = true;
            } finally {
                if (!_preallocated)
                    base.Dispose (true);
            }
        }

        // Function added for VTK.NET
        public vtkByteSwap ([MarshalAs(UnmanagedType.U1)] bool donothing)
          : base (donothing)
        {
        }

        // Function added for VTK.NET
        public vtkByteSwap (IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
          : base (native, bConst)
        {
        }

        // Function added for VTK.NET
        private void AfterConstruction ()
        {
        }

        protected override void Dispose ([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            // There is no byte-swap-specific state to free, so both branches only forward their
            // flag to the base Dispose.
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
