/*
 * Gives managed code control of a native object reached through the inherited m_instance pointer.
 * Every public instance method first passes that pointer through Module1.lw and throws
 * ApplicationException on zero, then calls one further Module1 function. Most members are
 * argument-free setters: five SetFlyModeTo methods and three SetTickLocationTo methods, each
 * mapped to its own Module1 function and returning nothing, so nothing here reads the setting
 * back. SetLabelScaling forwards four plain values, and ShallowCopy checks a second object before
 * this one.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkCubeAxesActor : vtkActor {
        
        /// <summary>
        /// hq receives the lw-checked pointer cast back to vtkObjectBase*. The returned characters
        /// are copied by PtrToStringAnsi, which gives null for a zero pointer.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkCubeAxesActor* ptr0;
            IntPtr tmp0_return;
            sbyte* tmp0_return_tunnel;
            IntPtr m_native_tmp = this.m_instance;
            // lw is the check used throughout this class. A zero result ends the call before hq
            // runs.
            ptr0 = global::Module1.lw(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp0_return_tunnel = global::Module1.hq(((global::vtkObjectBase*) (ptr0)));
            tmp0_return = new IntPtr(tmp0_return_tunnel);
            return Marshal.PtrToStringAnsi(tmp0_return);
        }
        
        /// <summary>
        /// lx receives the checked pointer, and its result becomes a brand-new managed wrapper with
        /// bConst false, distinct from this one.
        /// </summary>
        public unsafe vtkCubeAxesActor NewInstance() {
            global::vtkCubeAxesActor* ptr1;
            IntPtr tmp1_return;
            global::vtkCubeAxesActor* tmp1_return_tunnel;
            IntPtr m_native_tmp = this.m_instance;
            ptr1 = global::Module1.lw(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr1)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp1_return_tunnel = global::Module1.lx(ptr1);
            tmp1_return = new IntPtr(tmp1_return_tunnel);
            return new vtkCubeAxesActor(tmp1_return, false);
        }
        
        /// <summary>
        /// The static cast takes its pointer from o. hi must return nonzero or ApplicationException
        /// is thrown; hi's result is then passed through lw and wrapped as returned.
        /// </summary>
        public static unsafe vtkCubeAxesActor SafeDownCast(vtkObject o) {
            global::vtkObject* ptr2;
            IntPtr tmp2_return;
            global::vtkCubeAxesActor* tmp2_return_tunnel;
            IntPtr m_native_tmp = o.GetNativePointer();
            ptr2 = global::Module1.hi(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr2)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp2_return_tunnel = global::Module1.lw(((global::vtkObjectBase*) (ptr2)));
            tmp2_return = new IntPtr(tmp2_return_tunnel);
            return new vtkCubeAxesActor(tmp2_return, false);
        }
        
        /// <summary>
        /// Each of these five setters takes no value. Only the checked pointer reaches ly here, and
        /// lz, ma, mb and mc in the four that follow, so the mode is chosen solely by which method
        /// is called.
        /// </summary>
        public unsafe void SetFlyModeToOuterEdges() {
            global::vtkCubeAxesActor* ptr3;
            IntPtr m_native_tmp = this.m_instance;
            ptr3 = global::Module1.lw(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr3)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.ly(ptr3);
        }
        
        public unsafe void SetFlyModeToClosestTriad() {
            global::vtkCubeAxesActor* ptr4;
            IntPtr m_native_tmp = this.m_instance;
            ptr4 = global::Module1.lw(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr4)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.lz(ptr4);
        }
        
        public unsafe void SetFlyModeToFurthestTriad() {
            global::vtkCubeAxesActor* ptr5;
            IntPtr m_native_tmp = this.m_instance;
            ptr5 = global::Module1.lw(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr5)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.ma(ptr5);
        }
        
        public unsafe void SetFlyModeToStaticTriad() {
            global::vtkCubeAxesActor* ptr6;
            IntPtr m_native_tmp = this.m_instance;
            ptr6 = global::Module1.lw(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr6)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.mb(ptr6);
        }
        
        public unsafe void SetFlyModeToStaticEdges() {
            global::vtkCubeAxesActor* ptr7;
            IntPtr m_native_tmp = this.m_instance;
            ptr7 = global::Module1.lw(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr7)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.mc(ptr7);
        }
        
        /// <summary>
        /// The three tick setters have the same shape, calling md, me and mf respectively. None of
        /// them touches managed state.
        /// </summary>
        public unsafe void SetTickLocationToInside() {
            global::vtkCubeAxesActor* ptr8;
            IntPtr m_native_tmp = this.m_instance;
            ptr8 = global::Module1.lw(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr8)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.md(ptr8);
        }
        
        public unsafe void SetTickLocationToOutside() {
            global::vtkCubeAxesActor* ptr9;
            IntPtr m_native_tmp = this.m_instance;
            ptr9 = global::Module1.lw(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr9)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.me(ptr9);
        }
        
        public unsafe void SetTickLocationToBoth() {
            global::vtkCubeAxesActor* ptr10;
            IntPtr m_native_tmp = this.m_instance;
            ptr10 = global::Module1.lw(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr10)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.mf(ptr10);
        }
        
        /// <summary>
        /// All four arguments reach mi in the order given, with no managed validation. The bool is
        /// declared with MarshalAs U1, a one-byte unsigned form.
        /// </summary>
        public unsafe void SetLabelScaling([MarshalAs(UnmanagedType.U1)] bool arg0, int arg1, int arg2, int arg3) {
            global::vtkCubeAxesActor* ptr11;
            IntPtr m_native_tmp = this.m_instance;
            ptr11 = global::Module1.lw(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr11)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.mi(ptr11, arg0, arg1, arg2, arg3);
        }
        
        /// <summary>
        /// actor is checked before this instance, so a bad actor throws without touching
        /// m_instance. mj receives this object's pointer first and actor's second. If actor is this
        /// same wrapper, both checks read one pointer and mj receives it twice.
        /// </summary>
        public unsafe void ShallowCopy(vtkCubeAxesActor actor) {
            global::vtkCubeAxesActor* ptr12;
            global::vtkCubeAxesActor* ptr13;
            IntPtr tmp3_arg;
            IntPtr m_native_tmp = actor.GetNativePointer();
            ptr12 = global::Module1.lw(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr12)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp3_arg = this.m_instance;
            ptr13 = global::Module1.lw(((global::vtkObjectBase*) (tmp3_arg.ToPointer())));
            if ((0 == ((nint) (ptr13)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.mj(ptr13, ptr12);
        }
        
        /// <summary>
        /// The native object comes from mg. Should mg or SetNativePointer throw, ret remains false,
        /// and the finally disposes the base built with false before the exception propagates.
        /// </summary>
        public unsafe vtkCubeAxesActor() : 
                base(false) {
            IntPtr tmp4_return;
            global::vtkCubeAxesActor* tmp4_return_tunnel;
            bool ret = false;
            try {
                tmp4_return_tunnel = global::Module1.mg();
                tmp4_return = new IntPtr(tmp4_return_tunnel);
                this.SetNativePointer(tmp4_return);
                ret = true;
            }
            finally {
                if ((ret == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// No native call happens here; donothing goes straight to the base.
        /// </summary>
        public vtkCubeAxesActor([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// NewInstance and SafeDownCast use this to wrap a pointer already returned from native
        /// code.
        /// </summary>
        public vtkCubeAxesActor(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }

        /// <summary>
        /// Empty because the class keeps no managed fields.
        /// </summary>
        private void ReleaseManagedMembers() {
        }
        
        /// <summary>
        /// The try/finally ensures base.Dispose(true) runs even if ReleaseManagedMembers throws.
        /// The false branch skips managed cleanup entirely.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if ((disposing != false)) {
                try {
                    this.ReleaseManagedMembers();
                }
                finally {
                    base.Dispose(true);
                }
            }
            else {
                base.Dispose(false);
            }
        }
    }
}
