/*
 * Gives managed code access to a native object through the inherited m_instance pointer.
 * Module1.mk checks that pointer at the start of every public instance method and throws
 * ApplicationException when mk yields zero. Besides the mode setters, the class returns data:
 * GetRanges copies six doubles out of native memory into a new array, and the three axis getters
 * wrap native pointers in new vtkAxisActor2D instances on each call. SafeDownCast returns null
 * rather than wrapping a zero result from mk. SetViewProp and ShallowCopy check their argument's
 * pointer before this object's own.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkCubeAxesActor2D : vtkActor2D {
        
        /// <summary>
        /// The name is read through hq and copied by PtrToStringAnsi, so the managed result stays
        /// valid after the native characters change.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkCubeAxesActor2D* ptr0;
            IntPtr tmp0_return;
            sbyte* tmp0_return_tunnel;
            IntPtr m_native_tmp = this.m_instance;
            ptr0 = global::Module1.mk(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp0_return_tunnel = global::Module1.hq(((global::vtkObjectBase*) (ptr0)));
            tmp0_return = new IntPtr(tmp0_return_tunnel);
            return Marshal.PtrToStringAnsi(tmp0_return);
        }
        
        /// <summary>
        /// On every call, ml's result is wrapped in a new managed object with bConst false.
        /// </summary>
        public unsafe vtkCubeAxesActor2D NewInstance() {
            global::vtkCubeAxesActor2D* ptr1;
            IntPtr tmp1_return;
            global::vtkCubeAxesActor2D* tmp1_return_tunnel;
            IntPtr m_native_tmp = this.m_instance;
            ptr1 = global::Module1.mk(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr1)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp1_return_tunnel = global::Module1.ml(ptr1);
            tmp1_return = new IntPtr(tmp1_return_tunnel);
            return new vtkCubeAxesActor2D(tmp1_return, false);
        }
        
        /// <summary>
        /// Two outcomes are distinguished. If hi yields zero, the call throws; if hi succeeds and
        /// mk then yields zero, the method returns null. For example, an o whose pointer passes hi
        /// but fails mk gives null, not an exception.
        /// </summary>
        public static unsafe vtkCubeAxesActor2D SafeDownCast(vtkObject o) {
            global::vtkObject* ptr2;
            IntPtr tmp2_return;
            global::vtkCubeAxesActor2D* tmp2_return_tunnel;
            IntPtr m_native_tmp = o.GetNativePointer();
            ptr2 = global::Module1.hi(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr2)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp2_return_tunnel = global::Module1.mk(((global::vtkObjectBase*) (ptr2)));
            // Testing before wrapping keeps a zero pointer out of a new vtkCubeAxesActor2D, so
            // callers can compare the result with null.
            if ((0 == ((nint) (tmp2_return_tunnel)))) {
                return null;
            }
            tmp2_return = new IntPtr(tmp2_return_tunnel);
            return new vtkCubeAxesActor2D(tmp2_return, false);
        }
        
        /// <summary>
        /// prop is checked through ic first, so a failure there throws before m_instance is read.
        /// mv receives this object's pointer first and prop's pointer second.
        /// </summary>
        public unsafe void SetViewProp(vtkProp prop) {
            global::vtkProp* ptr3;
            global::vtkCubeAxesActor2D* ptr4;
            IntPtr tmp3_arg;
            IntPtr m_native_tmp = prop.GetNativePointer();
            ptr3 = global::Module1.ic(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr3)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp3_arg = this.m_instance;
            ptr4 = global::Module1.mk(((global::vtkObjectBase*) (tmp3_arg.ToPointer())));
            if ((0 == ((nint) (ptr4)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.mv(ptr4, ptr3);
        }
        
        /// <summary>
        /// Exactly six values are copied from the pointer mx returns into a fresh managed array.
        /// Later native changes do not show in the returned array, and a caller's edits to it do
        /// not reach native memory.
        /// </summary>
        public unsafe double[] GetRanges() {
            uint ui20_forLoop;
            double[] tmp4_return;
            global::vtkCubeAxesActor2D* ptr5;
            double* tmp5_return;
            IntPtr m_native_tmp = this.m_instance;
            ptr5 = global::Module1.mk(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr5)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp5_return = global::Module1.mx(ptr5);
            tmp4_return = new double[6];
            ui20_forLoop = 0;
            // The uint counter runs from 0 to 5 and is cast to int for both indexes. For example,
            // the value at native offset 3 lands in element 3. With a bound of 6, the cast never
            // overflows.
            for (
            ; (ui20_forLoop < 6); 
            ) {
                tmp4_return[((int) (ui20_forLoop))] = tmp5_return[((int) (ui20_forLoop))];
                ui20_forLoop = (ui20_forLoop + 1);
            }
            return tmp4_return;
        }
        
        /// <summary>
        /// The three fly-mode setters pass only the checked pointer, to mm, mn and mo respectively,
        /// and keep no managed state.
        /// </summary>
        public unsafe void SetFlyModeToOuterEdges() {
            global::vtkCubeAxesActor2D* ptr6;
            IntPtr m_native_tmp = this.m_instance;
            ptr6 = global::Module1.mk(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr6)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.mm(ptr6);
        }
        
        public unsafe void SetFlyModeToClosestTriad() {
            global::vtkCubeAxesActor2D* ptr7;
            IntPtr m_native_tmp = this.m_instance;
            ptr7 = global::Module1.mk(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr7)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.mn(ptr7);
        }
        
        public unsafe void SetFlyModeToNone() {
            global::vtkCubeAxesActor2D* ptr8;
            IntPtr m_native_tmp = this.m_instance;
            ptr8 = global::Module1.mk(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr8)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.mo(ptr8);
        }
        
        /// <summary>
        /// Each call wraps mp's result in a new vtkAxisActor2D with bConst false, so repeated calls
        /// give distinct managed objects. The Y and Z getters below do the same with mq and mr.
        /// </summary>
        public unsafe vtkAxisActor2D GetXAxisActor2D() {
            global::vtkCubeAxesActor2D* ptr9;
            IntPtr tmp6_return;
            global::vtkAxisActor2D* tmp6_return_tunnel;
            IntPtr m_native_tmp = this.m_instance;
            ptr9 = global::Module1.mk(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr9)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp6_return_tunnel = global::Module1.mp(ptr9);
            tmp6_return = new IntPtr(tmp6_return_tunnel);
            return new vtkAxisActor2D(tmp6_return, false);
        }
        
        public unsafe vtkAxisActor2D GetYAxisActor2D() {
            global::vtkCubeAxesActor2D* ptr10;
            IntPtr tmp7_return;
            global::vtkAxisActor2D* tmp7_return_tunnel;
            IntPtr m_native_tmp = this.m_instance;
            ptr10 = global::Module1.mk(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr10)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp7_return_tunnel = global::Module1.mq(ptr10);
            tmp7_return = new IntPtr(tmp7_return_tunnel);
            return new vtkAxisActor2D(tmp7_return, false);
        }
        
        public unsafe vtkAxisActor2D GetZAxisActor2D() {
            global::vtkCubeAxesActor2D* ptr11;
            IntPtr tmp8_return;
            global::vtkAxisActor2D* tmp8_return_tunnel;
            IntPtr m_native_tmp = this.m_instance;
            ptr11 = global::Module1.mk(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr11)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp8_return_tunnel = global::Module1.mr(ptr11);
            tmp8_return = new IntPtr(tmp8_return_tunnel);
            return new vtkAxisActor2D(tmp8_return, false);
        }
        
        /// <summary>
        /// The order matches SetViewProp: actor is checked first, then this object, and my receives
        /// this object's pointer first. Passing this instance as actor makes both checks read one
        /// pointer.
        /// </summary>
        public unsafe void ShallowCopy(vtkCubeAxesActor2D actor) {
            global::vtkCubeAxesActor2D* ptr12;
            global::vtkCubeAxesActor2D* ptr13;
            IntPtr tmp9_arg;
            IntPtr m_native_tmp = actor.GetNativePointer();
            ptr12 = global::Module1.mk(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr12)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp9_arg = this.m_instance;
            ptr13 = global::Module1.mk(((global::vtkObjectBase*) (tmp9_arg.ToPointer())));
            if ((0 == ((nint) (ptr13)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.my(ptr13, ptr12);
        }
        
        /// <summary>
        /// mu supplies the native object. If mu or SetNativePointer throws, the finally sees ret
        /// false and disposes the base before the exception continues.
        /// </summary>
        public unsafe vtkCubeAxesActor2D() : 
                base(false) {
            IntPtr tmp10_return;
            global::vtkCubeAxesActor2D* tmp10_return_tunnel;
            bool ret = false;
            try {
                tmp10_return_tunnel = global::Module1.mu();
                tmp10_return = new IntPtr(tmp10_return_tunnel);
                this.SetNativePointer(tmp10_return);
                ret = true;
            }
            finally {
                if ((ret == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Forwards donothing without creating any native object.
        /// </summary>
        public vtkCubeAxesActor2D([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// NewInstance and SafeDownCast wrap native pointers through this constructor, passing
        /// bConst false.
        /// </summary>
        public vtkCubeAxesActor2D(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        /// <summary>
        /// Empty, as the class holds no managed members.
        /// </summary>
        private void ReleaseManagedMembers() {
        }
        
        /// <summary>
        /// The disposing branch runs the managed release and then, in finally, base.Dispose(true)
        /// even if that release throws. Otherwise only base.Dispose(false) runs.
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
