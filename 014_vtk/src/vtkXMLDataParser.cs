/*
 * Wraps a native XML data parser, adding root-element access and a word-size lookup to the base
 * parser wrapper. Every instance method passes m_instance through Module1.ank and throws
 * ApplicationException on zero before its one native call. The root element is returned as a new
 * vtkXMLDataElement wrapper, and the word size as the uint that Module1.ano gives. Construction
 * and disposal use the same flag-guarded setup and base-class cleanup as the other wrappers.
 */
namespace vtk {
    using System;
    using System.Runtime.InteropServices;
    
    public class vtkXMLDataParser : vtkXMLParser {
        /// <summary>
        /// Marshal.PtrToStringAnsi copies the ANSI name returned by the native call into a managed
        /// string.
        /// </summary>
        public unsafe String GetClassName() {
            global::vtkXMLDataParser* tmp462Ptr;
            IntPtr tmp463Ptr;
            sbyte* tmp464Ptr;
            IntPtr tmp465Ptr = m_instance;
            tmp462Ptr = Module1.ank(((global::vtkObjectBase*)tmp465Ptr.ToPointer()));
            if ((((nint)tmp462Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp464Ptr = Module1.ma(((global::vtkObjectBase*)tmp462Ptr));
            tmp463Ptr = new IntPtr(tmp464Ptr);
            String retVal = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(tmp463Ptr);
            return retVal;
        }
        
        /// <summary>
        /// Wraps the Module1.anl result as a new vtkXMLDataParser with bConst false.
        /// </summary>
        public unsafe vtkXMLDataParser NewInstance() {
            global::vtkXMLDataParser* tmp468Ptr;
            IntPtr tmp469Ptr;
            global::vtkXMLDataParser* tmp470Ptr;
            IntPtr tmp471Ptr = m_instance;
            tmp468Ptr = Module1.ank(((global::vtkObjectBase*)tmp471Ptr.ToPointer()));
            if ((((nint)tmp468Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp470Ptr = Module1.anl(tmp468Ptr);
            tmp469Ptr = new IntPtr(tmp470Ptr);
            vtkXMLDataParser retVal = new vtkXMLDataParser(tmp469Ptr, false);
            return retVal;
        }
        
        /// <summary>
        /// A null o throws at GetNativePointer. A zero from Module1.mc throws ApplicationException,
        /// and the Module1.ank pointer is then wrapped as returned.
        /// </summary>
        public static unsafe vtkXMLDataParser SafeDownCast(vtkObject o) {
            IntPtr tmp476Ptr = o.GetNativePointer();
            global::vtkObject* tmp477Ptr = Module1.mc(((global::vtkObjectBase*)tmp476Ptr.ToPointer()));
            if ((((nint)tmp477Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            global::vtkXMLDataParser* tmp478Ptr = Module1.ank(((global::vtkObjectBase*)tmp477Ptr));
            IntPtr tmp479Ptr = new IntPtr(tmp478Ptr);
            vtkXMLDataParser retVal = new vtkXMLDataParser(tmp479Ptr, false);
            return retVal;
        }
        
        /// <summary>
        /// Each call builds a new vtkXMLDataElement around the pointer Module1.ann returns, so two
        /// calls give two distinct wrappers over the same native element.
        /// </summary>
        public unsafe vtkXMLDataElement GetRootElement() {
            global::vtkXMLDataParser* tmp484Ptr;
            IntPtr tmp485Ptr;
            global::vtkXMLDataElement* tmp486Ptr;
            IntPtr tmp487Ptr = m_instance;
            tmp484Ptr = Module1.ank(((global::vtkObjectBase*)tmp487Ptr.ToPointer()));
            if ((((nint)tmp484Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            tmp486Ptr = Module1.ann(tmp484Ptr);
            tmp485Ptr = new IntPtr(tmp486Ptr);
            vtkXMLDataElement retVal = new vtkXMLDataElement(tmp485Ptr, false);
            return retVal;
        }
        
        /// <summary>
        /// wordType is forwarded unchanged and the uint from Module1.ano is returned as is; the
        /// managed side neither maps nor validates values.
        /// </summary>
        public unsafe uint GetWordTypeSize(int wordType) {
            global::vtkXMLDataParser* tmp490Ptr;
            IntPtr tmp491Ptr = m_instance;
            tmp490Ptr = Module1.ank(((global::vtkObjectBase*)tmp491Ptr.ToPointer()));
            if ((((nint)tmp490Ptr) == 0)) {
                throw (new System.ApplicationException("Could not downcast pointer to native class."));
            }
            uint retVal = Module1.ano(tmp490Ptr, wordType);
            return retVal;
        }
        
        /// <summary>
        /// Module1.anm supplies the native object, and the flag is set only once it is attached.
        /// </summary>
        public unsafe vtkXMLDataParser() : 
                base(false) {
            bool tmp455ByRefTmp = false;
            try {
                IntPtr tmp456Ptr = new IntPtr(Module1.anm());
                SetNativePointer(tmp456Ptr);
                tmp455ByRefTmp = true;
            }
            finally {
                // If setup threw, base.Dispose(true) releases base state before the exception
                // propagates.
                if ((tmp455ByRefTmp == false)) {
                    base.Dispose(true);
                }
            }
        }
        
        public vtkXMLDataParser([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing) {
        }
        
        /// <summary>
        /// Adopts a native pointer that already exists rather than creating one.
        /// </summary>
        public vtkXMLDataParser(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst) {
        }
        
        private void DestroyManaged() {
        }
        
        /// <summary>
        /// base.Dispose(true) runs in finally after the return on the disposing path; the other
        /// path calls base.Dispose(false).
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if ((disposing == true)) {
                try {
                    return;
                }
                finally {
                    base.Dispose(true);
                }
            }
            base.Dispose(false);
            return;
        }
    }
}
