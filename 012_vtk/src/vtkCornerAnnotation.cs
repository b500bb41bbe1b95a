/*
 * Gives managed code access to a native object whose address is held in the inherited m_instance
 * field. Each public instance method reads that address and passes it through Module1.ll, throwing
 * ApplicationException if ll yields zero; only then does it hand the checked pointer to one other
 * Module1 function. Strings cross as ANSI bytes: outgoing text is copied into unmanaged memory and
 * freed after the call, and returned text is copied into a new managed string. Returned native
 * objects are wrapped in fresh managed instances through the (IntPtr, bool) constructor, with
 * bConst false.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkCornerAnnotation : vtkActor2D {
        
        /// <summary>
        /// The name comes from Module1.hq, which receives the checked pointer cast back to
        /// vtkObjectBase*. PtrToStringAnsi copies the characters into a managed string and returns
        /// null for a zero pointer.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkCornerAnnotation* ptr0;
            IntPtr tmp0_return;
            sbyte* tmp0_return_tunnel;
            IntPtr m_native_tmp = this.m_instance;
            // Checking here means a zero result never reaches hq. The same check opens every other
            // public instance method in this class.
            ptr0 = global::Module1.ll(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp0_return_tunnel = global::Module1.hq(((global::vtkObjectBase*) (ptr0)));
            tmp0_return = new IntPtr(tmp0_return_tunnel);
            return Marshal.PtrToStringAnsi(tmp0_return);
        }
        
        /// <summary>
        /// Each call builds a separate managed wrapper around whatever Module1.lm returns for this
        /// object, so two calls never yield the same C# reference.
        /// </summary>
        public unsafe vtkCornerAnnotation NewInstance() {
            global::vtkCornerAnnotation* ptr1;
            IntPtr tmp1_return;
            global::vtkCornerAnnotation* tmp1_return_tunnel;
            IntPtr m_native_tmp = this.m_instance;
            ptr1 = global::Module1.ll(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr1)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp1_return_tunnel = global::Module1.lm(ptr1);
            tmp1_return = new IntPtr(tmp1_return_tunnel);
            return new vtkCornerAnnotation(tmp1_return, false);
        }
        
        /// <summary>
        /// The method is static, so o supplies the pointer. hi's result must be nonzero or the call
        /// throws; that result then goes through ll, and whatever ll returns is wrapped with bConst
        /// false.
        /// </summary>
        public static unsafe vtkCornerAnnotation SafeDownCast(vtkObject o) {
            global::vtkObject* ptr2;
            IntPtr tmp2_return;
            global::vtkCornerAnnotation* tmp2_return_tunnel;
            IntPtr m_native_tmp = o.GetNativePointer();
            ptr2 = global::Module1.hi(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr2)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp2_return_tunnel = global::Module1.ll(((global::vtkObjectBase*) (ptr2)));
            tmp2_return = new IntPtr(tmp2_return_tunnel);
            return new vtkCornerAnnotation(tmp2_return, false);
        }
        
        public unsafe void SetText(int i, string text) {
            global::vtkCornerAnnotation* ptr3;
            sbyte* tmp3_arg;
            IntPtr tmp3_arg_tunnel;
            // The text is copied into unmanaged ANSI memory before the native call so that lq gets
            // a null-terminated byte string. A null text gives IntPtr.Zero, so lq then receives a
            // zero pointer.
            IntPtr m_native_tmp = Marshal.StringToHGlobalAnsi(text);
            tmp3_arg = ((sbyte*) (m_native_tmp.ToPointer()));
            IntPtr m_native_tmp_tmp = this.m_instance;
            ptr3 = global::Module1.ll(((global::vtkObjectBase*) (m_native_tmp_tmp.ToPointer())));
            if ((0 == ((nint) (ptr3)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.lq(ptr3, i, tmp3_arg);
            // The sbyte pointer becomes an IntPtr again only because FreeHGlobal takes that type.
            // It is the same block StringToHGlobalAnsi allocated, released once lq has returned.
            tmp3_arg_tunnel = new IntPtr(tmp3_arg);
            Marshal.FreeHGlobal(tmp3_arg_tunnel);
        }
        
        /// <summary>
        /// i reaches lr unchanged, with no range check in managed code. The returned characters are
        /// copied, so the string stays as it was even if the native text changes later.
        /// </summary>
        public unsafe string GetText(int i) {
            global::vtkCornerAnnotation* ptr4;
            IntPtr tmp5_return;
            sbyte* tmp5_return_tunnel;
            IntPtr m_native_tmp = this.m_instance;
            ptr4 = global::Module1.ll(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr4)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp5_return_tunnel = global::Module1.lr(ptr4, i);
            tmp5_return = new IntPtr(tmp5_return_tunnel);
            return Marshal.PtrToStringAnsi(tmp5_return);
        }
        
        public unsafe void ClearAllTexts() {
            global::vtkCornerAnnotation* ptr5;
            IntPtr m_native_tmp = this.m_instance;
            ptr5 = global::Module1.ll(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr5)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.ls(ptr5);
        }
        
        /// <summary>
        /// ca is checked before this instance, so a failed check on ca throws before m_instance is
        /// read. lt then receives this object's pointer first and ca's pointer second.
        /// </summary>
        public unsafe void CopyAllTextsFrom(vtkCornerAnnotation ca) {
            global::vtkCornerAnnotation* ptr6;
            global::vtkCornerAnnotation* ptr7;
            IntPtr tmp6_arg;
            IntPtr m_native_tmp = ca.GetNativePointer();
            ptr6 = global::Module1.ll(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr6)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp6_arg = this.m_instance;
            ptr7 = global::Module1.ll(((global::vtkObjectBase*) (tmp6_arg.ToPointer())));
            if ((0 == ((nint) (ptr7)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.lt(ptr7, ptr6);
        }
        
        public unsafe void SetImageActor(vtkImageActor arg0) {
            global::vtkImageActor* ptr8;
            global::vtkCornerAnnotation* ptr9;
            IntPtr tmp7_arg;
            IntPtr m_native_tmp = arg0.GetNativePointer();
            // arg0's pointer goes through Module1.ln and must be nonzero before this instance is
            // checked, so lu runs only when both checks pass.
            ptr8 = global::Module1.ln(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr8)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp7_arg = this.m_instance;
            ptr9 = global::Module1.ll(((global::vtkObjectBase*) (tmp7_arg.ToPointer())));
            if ((0 == ((nint) (ptr9)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.lu(ptr9, ptr8);
        }
        
        public unsafe void SetWindowLevel(vtkImageMapToWindowLevelColors arg0) {
            global::vtkImageMapToWindowLevelColors* ptr10;
            global::vtkCornerAnnotation* ptr11;
            IntPtr tmp8_arg;
            IntPtr m_native_tmp = arg0.GetNativePointer();
            // The order matches SetImageActor: lo checks arg0 first, then this object is checked,
            // and lv receives this object's pointer first.
            ptr10 = global::Module1.lo(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr10)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp8_arg = this.m_instance;
            ptr11 = global::Module1.ll(((global::vtkObjectBase*) (tmp8_arg.ToPointer())));
            if ((0 == ((nint) (ptr11)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.lv(ptr11, ptr10);
        }
        
        /// <summary>
        /// The base is built with false, and then the pointer from lp is attached. If lp or
        /// SetNativePointer throws, ret is still false, and the finally disposes the partly built
        /// base before the exception leaves the constructor.
        /// </summary>
        public unsafe vtkCornerAnnotation() : 
                base(false) {
            IntPtr tmp9_return;
            global::vtkCornerAnnotation* tmp9_return_tunnel;
            bool ret = false;
            try {
                tmp9_return_tunnel = global::Module1.lp();
                tmp9_return = new IntPtr(tmp9_return_tunnel);
                this.SetNativePointer(tmp9_return);
                ret = true;
            }
            finally {
                if ((ret == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// donothing is forwarded to the base as is. This constructor neither calls lp nor sets a
        /// native pointer itself.
        /// </summary>
        public vtkCornerAnnotation([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// Adopts an existing native pointer. NewInstance and SafeDownCast create their results
        /// this way, with bConst false.
        /// </summary>
        public vtkCornerAnnotation(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }

        /// <summary>
        /// Empty: the class holds no managed members, so the disposing path has nothing of its own
        /// to release.
        /// </summary>
        private void ReleaseManagedMembers() {
        }
        
        /// <summary>
        /// With disposing true, base.Dispose(true) sits in finally so it still runs if the managed
        /// release throws. With disposing false, only base.Dispose(false) runs.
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
