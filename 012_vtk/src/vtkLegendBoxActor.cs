/*
 * Gives managed code access to a native object at the inherited m_instance pointer. Every public
 * instance method first passes that pointer through Module1.qj and throws ApplicationException on
 * zero. The entry methods take an int index i that is forwarded to native code unchanged, with no
 * range check here. The entry count is set with SetNumberOfEntries and read back from native code
 * with GetNumberOfEntries. Entry strings go out as temporary unmanaged ANSI buffers and come back
 * as managed copies, entry colors come back as a copied three-element array, and symbols and the
 * box property come back as new wrappers on every call.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    
    public class vtkLegendBoxActor : vtkActor2D {
        
        /// <summary>
        /// qj's check comes first; hq then receives the checked pointer cast back to
        /// vtkObjectBase*, and PtrToStringAnsi copies the characters it returns.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkLegendBoxActor* ptr0;
            IntPtr tmp0_return;
            sbyte* tmp0_return_tunnel;
            IntPtr m_native_tmp = this.m_instance;
            ptr0 = global::Module1.qj(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr0)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp0_return_tunnel = global::Module1.hq(((global::vtkObjectBase*) (ptr0)));
            tmp0_return = new IntPtr(tmp0_return_tunnel);
            return Marshal.PtrToStringAnsi(tmp0_return);
        }
        
        /// <summary>
        /// qk's result becomes a new managed wrapper with bConst false, separate from this
        /// instance.
        /// </summary>
        public unsafe vtkLegendBoxActor NewInstance() {
            global::vtkLegendBoxActor* ptr1;
            IntPtr tmp1_return;
            global::vtkLegendBoxActor* tmp1_return_tunnel;
            IntPtr m_native_tmp = this.m_instance;
            ptr1 = global::Module1.qj(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr1)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp1_return_tunnel = global::Module1.qk(ptr1);
            tmp1_return = new IntPtr(tmp1_return_tunnel);
            return new vtkLegendBoxActor(tmp1_return, false);
        }
        
        /// <summary>
        /// o supplies the pointer. hi must return nonzero or the call throws, and hi's result is
        /// then passed through qj and wrapped with bConst false.
        /// </summary>
        public static unsafe vtkLegendBoxActor SafeDownCast(vtkObject o) {
            global::vtkObject* ptr2;
            IntPtr tmp2_return;
            global::vtkLegendBoxActor* tmp2_return_tunnel;
            IntPtr m_native_tmp = o.GetNativePointer();
            ptr2 = global::Module1.hi(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr2)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp2_return_tunnel = global::Module1.qj(((global::vtkObjectBase*) (ptr2)));
            tmp2_return = new IntPtr(tmp2_return_tunnel);
            return new vtkLegendBoxActor(tmp2_return, false);
        }
        
        /// <summary>
        /// num reaches qo as is. Managed code neither validates nor stores it, so
        /// GetNumberOfEntries has to ask native code through ql.
        /// </summary>
        public unsafe void SetNumberOfEntries(int num) {
            global::vtkLegendBoxActor* ptr3;
            IntPtr m_native_tmp = this.m_instance;
            ptr3 = global::Module1.qj(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr3)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.qo(ptr3, num);
        }
        
        public unsafe int GetNumberOfEntries() {
            global::vtkLegendBoxActor* ptr4;
            IntPtr m_native_tmp = this.m_instance;
            ptr4 = global::Module1.qj(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr4)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.ql(ptr4);
        }
        
        /// <summary>
        /// symbol's pointer goes through kn before this instance is checked, so a failure there
        /// throws first. qq then receives this object, i and the symbol, in that order.
        /// </summary>
        public unsafe void SetEntrySymbol(int i, vtkPolyData symbol) {
            global::vtkPolyData* ptr5;
            global::vtkLegendBoxActor* ptr6;
            IntPtr tmp3_arg;
            IntPtr m_native_tmp = symbol.GetNativePointer();
            ptr5 = global::Module1.kn(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr5)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp3_arg = this.m_instance;
            ptr6 = global::Module1.qj(((global::vtkObjectBase*) (tmp3_arg.ToPointer())));
            if ((0 == ((nint) (ptr6)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.qq(ptr6, i, ptr5);
        }
        
        public unsafe void SetEntryString(int i, string @string) {
            global::vtkLegendBoxActor* ptr7;
            sbyte* tmp4_arg;
            IntPtr tmp4_arg_tunnel;
            IntPtr m_native_tmp = Marshal.StringToHGlobalAnsi(@string);
            tmp4_arg = ((sbyte*) (m_native_tmp.ToPointer()));
            IntPtr m_native_tmp_tmp = this.m_instance;
            ptr7 = global::Module1.qj(((global::vtkObjectBase*) (m_native_tmp_tmp.ToPointer())));
            if ((0 == ((nint) (ptr7)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.qr(ptr7, i, tmp4_arg);
            tmp4_arg_tunnel = new IntPtr(tmp4_arg);
            Marshal.FreeHGlobal(tmp4_arg_tunnel);
        }
        
        /// <summary>
        /// r, g and b are passed to qs exactly as given, with no clamping or scaling in managed
        /// code.
        /// </summary>
        public unsafe void SetEntryColor(int i, double r, double g, double b) {
            global::vtkLegendBoxActor* ptr8;
            IntPtr m_native_tmp = this.m_instance;
            ptr8 = global::Module1.qj(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr8)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.qs(ptr8, i, r, g, b);
        }
        
        /// <summary>
        /// Each call wraps qt's result in a new vtkPolyData with bConst false, so the caller gets a
        /// fresh managed object even when asking twice for the same i.
        /// </summary>
        public unsafe vtkPolyData GetEntrySymbol(int i) {
            global::vtkPolyData* tmp6_return;
            IntPtr tmp7_return;
            global::vtkLegendBoxActor* ptr9;
            IntPtr m_native_tmp = this.m_instance;
            ptr9 = global::Module1.qj(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr9)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp6_return = global::Module1.qt(ptr9, i);
            tmp7_return = new IntPtr(tmp6_return);
            return new vtkPolyData(tmp7_return, false);
        }
        
        /// <summary>
        /// The characters returned by qu are copied by PtrToStringAnsi, and a zero pointer from qu
        /// gives null.
        /// </summary>
        public unsafe string GetEntryString(int i) {
            global::vtkLegendBoxActor* ptr10;
            IntPtr tmp8_return;
            sbyte* tmp8_return_tunnel;
            IntPtr m_native_tmp = this.m_instance;
            ptr10 = global::Module1.qj(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr10)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp8_return_tunnel = global::Module1.qu(ptr10, i);
            tmp8_return = new IntPtr(tmp8_return_tunnel);
            return Marshal.PtrToStringAnsi(tmp8_return);
        }
        
        /// <summary>
        /// Three doubles are copied from the pointer qv returns, at indexes 0, 1 and 2, into a new
        /// array. For example, native values 1.0, 0.5 and 0.0 come back as that triple, and editing
        /// the array changes nothing on the native side.
        /// </summary>
        public unsafe double[] GetEntryColor(int i) {
            uint ui9_forLoop;
            double[] tmp9_return;
            global::vtkLegendBoxActor* ptr11;
            double* tmp10_return;
            IntPtr m_native_tmp = this.m_instance;
            ptr11 = global::Module1.qj(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr11)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp10_return = global::Module1.qv(ptr11, i);
            tmp9_return = new double[3];
            ui9_forLoop = 0;
            for (
            ; (ui9_forLoop < 3); 
            ) {
                tmp9_return[((int) (ui9_forLoop))] = tmp10_return[((int) (ui9_forLoop))];
                ui9_forLoop = (ui9_forLoop + 1);
            }
            return tmp9_return;
        }
        
        /// <summary>
        /// On every call, qm's result becomes a new vtkProperty2D wrapper with bConst false.
        /// </summary>
        public unsafe vtkProperty2D GetBoxProperty() {
            global::vtkLegendBoxActor* ptr12;
            IntPtr tmp11_return;
            global::vtkProperty2D* tmp11_return_tunnel;
            IntPtr m_native_tmp = this.m_instance;
            ptr12 = global::Module1.qj(((global::vtkObjectBase*) (m_native_tmp.ToPointer())));
            if ((0 == ((nint) (ptr12)))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            tmp11_return_tunnel = global::Module1.qm(ptr12);
            tmp11_return = new IntPtr(tmp11_return_tunnel);
            return new vtkProperty2D(tmp11_return, false);
        }
        
        /// <summary>
        /// qn supplies the native object. If qn or SetNativePointer throws, ret stays false and the
        /// finally disposes the base built with false before the exception propagates.
        /// </summary>
        public unsafe vtkLegendBoxActor() : 
                base(false) {
            IntPtr tmp12_return;
            global::vtkLegendBoxActor* tmp12_return_tunnel;
            bool ret = false;
            try {
                tmp12_return_tunnel = global::Module1.qn();
                tmp12_return = new IntPtr(tmp12_return_tunnel);
                this.SetNativePointer(tmp12_return);
                ret = true;
            }
            finally {
                if ((ret == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Forwards donothing to the base; no native object is created here.
        /// </summary>
        public vtkLegendBoxActor([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// NewInstance and SafeDownCast build their results through this constructor, with bConst
        /// false.
        /// </summary>
        public vtkLegendBoxActor(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }

        /// <summary>
        /// Empty, because the class holds no managed members of its own.
        /// </summary>
        private void ReleaseManagedMembers() {
        }
        
        /// <summary>
        /// With disposing true, base.Dispose(true) runs in finally after the managed release, even
        /// if that release throws. With disposing false, only base.Dispose(false) is called.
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
