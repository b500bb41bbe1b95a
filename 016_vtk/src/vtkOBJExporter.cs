/*
 * Wraps a native exporter object so managed code can call it. Each instance method reads the
 * native pointer held in the base class's m_instance and downcasts it by class name. It throws
 * ApplicationException when that downcast gives null, and only then calls the native method.
 * Strings come back as managed copies and objects as new managed wrappers. The constructors and
 * Dispose pass the native pointer to and from the base class.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;
    
    
    // C' Class vtkOBJExporter
    public unsafe class vtkOBJExporter : vtkExporter
    {
        
        // C' method GetClassName
        public string GetClassName()
        {
            // m_instance is first viewed as the root native type because VTKDownCast is called on
            // that type before the exporter class is confirmed.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkOBJExporter* op2;
            // A null from the downcast means the native object does not pass as the exporter
            // class; the throw stops the native GetClassName from ever running.
            if ((op2 = (global::vtkOBJExporter*)(op->VTKDownCast("vtkOBJExporter"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // Declaration fuer opi
            System.IntPtr retIntPtr = new System.IntPtr(((char*)(op2->GetClassName())));
            // Variablen typ marshal
            string retString = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(retIntPtr);
            // PtrToStringAnsi copies the characters up to the first null into a new managed
            // string, so later native changes do not affect it; a null pointer would give null.
            return retString;
        }
        
        // C' method NewInstance
        public vtkOBJExporter NewInstance()
        {
            // Uses the same downcast guard as GetClassName; every call wraps the native result in
            // a fresh managed wrapper with bConst false, and nothing is cached.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkOBJExporter* op2;
            if ((op2 = (global::vtkOBJExporter*)(op->VTKDownCast("vtkOBJExporter"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // Declaration fuer opi
            System.IntPtr retIntPtr = new System.IntPtr(op2->NewInstance());
            // c++
            return new vtkOBJExporter(retIntPtr, false);
        }
        
        // C' method SafeDownCast
        public static vtkOBJExporter SafeDownCast(vtkObject o)
        {
            // Static, so the pointer comes from o rather than m_instance; a null o throws
            // NullReferenceException here before any native call.
            global::vtkObject* op = ((global::vtkObject*)(o.GetNativePointer().ToPointer()));
            global::vtkObject* op2;
            // This first check only confirms o resolves as the root type; the class-name downcast
            // below is then wrapped with bConst false.
            if ((op2 = (global::vtkObject*)(op->VTKDownCast("vtkObject"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // Declaration fuer opi
            System.IntPtr retIntPtr = new System.IntPtr((void*)(op2->VTKDownCast("vtkOBJExporter")));
            // c++
            return new vtkOBJExporter(retIntPtr, false);
        }
        
        // C' Constructor vtkOBJExporter()
        public vtkOBJExporter() : 
                base(false)
        {
            // Stays false until SetNativePointer has returned, which lets the finally block tell a
            // finished construction from one cut short by an exception.
            bool unwindHappened = false;
            try
            {
                // c++
                // Deklaration nativePtr
                System.IntPtr nativePtr = new System.IntPtr(global::vtkOBJExporter.New());
                // "base.SetNativePointer" of super class
                base.SetNativePointer(nativePtr);
                unwindHappened = true;
            }
            finally
            {
                // False here only when New or SetNativePointer threw; base.Dispose(true) then runs
                // before the exception leaves the constructor.
                if ((unwindHappened == false))
                {
                    base.Dispose(true);
                }
            }
        }
        
        // C' Constructor vtkOBJExporter(bool donothing)
        public vtkOBJExporter([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        // C' Constructor vtkOBJExporter(native, bConst)
        public vtkOBJExporter(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }
        
        // C' method Dispose
        private void _Dispose()
        {
            // c# empty
        }
        
        /// <summary>
        /// When A_0 is true, the empty _Dispose runs first. base.Dispose(true) sits in a finally so
        /// the base cleanup still happens if _Dispose throws. When A_0 is false, the call goes
        /// straight to base.Dispose(false).
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    _Dispose();
                }
                finally
                {
                    base.Dispose(true);
                }
                return;
            }
            base.Dispose(false);
        }
    }
}
