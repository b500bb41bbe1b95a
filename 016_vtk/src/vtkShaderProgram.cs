namespace vtk {
    /// <summary>
    /// vtkShaderProgram - encapsulates an OpenGL shader program
    /// </summary>
    public class vtkShaderProgram : vtkObject {
        /// <summary>
        /// Returns a string that represents the name of the object (without
        /// any 'vtk' prefix).  Required by Python.
        /// </summary>
        public unsafe string GetClassName() {
            global::vtkShaderProgram* vtkReturn;
            global::System.IntPtr ReturnAsIntPtr;
            
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkShaderProgramSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkShaderProgram*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* retVal = ((sbyte*)(Module1.vtkObjectBaseGetClassName(((global::vtkObjectBase*)(((void*)(vtkReturn)))))));
            ReturnAsIntPtr = new System.IntPtr(((void*)(retVal)));
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ReturnAsIntPtr);
        }
        /// <summary>
        /// Returns a new instance of the same vtk class as this one.
        /// Used, for example, in prototype classes.  (Should be return type
        /// covariant.)
        /// </summary>
        public unsafe vtkShaderProgram NewInstance() {
            global::vtkShaderProgram* vtkReturn;
            global::System.IntPtr ReturnAsIntPtr;
            
            global::System.IntPtr thisPointer = m_instance;
            // The native object must be a vtkShaderProgram before NewInstance is called on it.
            vtkReturn = Module1.vtkShaderProgramSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkShaderProgram*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkShaderProgram* retVal = ((global::vtkShaderProgram*)(Module1.vtkShaderProgramNewInstance(vtkReturn)));
            ReturnAsIntPtr = new System.IntPtr(((void*)(retVal)));
            return new vtkShaderProgram(ReturnAsIntPtr, false);
        }
        /// <summary>
        /// Adding shaders to the program
        /// NOTE: after changing shader sources, vtkShader::Modified need to be called
        /// (the UserFunction filter do that automatically)/This is mandatory to make
        /// vtkShaderProgram::Build work (wich is automatically called during
        /// Render/PostRender).
        /// </summary>
        public unsafe int AddShader(vtkShader shader) {
            global::vtkShaderProgram* vtkReturn;
            global::vtkShader* vtkinvar0;
            global::System.IntPtr thisPointer0;
            // The shader is resolved and checked before this program, so a wrongly typed shader
            // throws before the program is touched. A null shader throws NullReferenceException
            // here.
            global::System.IntPtr thisPointer = ((vtkObjectBase)(shader)).GetNativePointer();
            vtkinvar0 = Module1.vtkShaderSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkShader*)(((void*)(vtkinvar0)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            thisPointer0 = m_instance;
            vtkReturn = Module1.vtkShaderProgramSafeDownCast(((global::vtkObjectBase*)(thisPointer0.ToPointer())));
            if ((((global::vtkShaderProgram*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The native int result is returned as is.
            return Module1.vtkShaderProgramAddShader(vtkReturn, vtkinvar0);
        }
        /// <summary>
        /// NOTE: after changing shader sources, vtkShader::Modified need to be called
        /// (the UserFunction filter do that automatically).  This is mandatory to make
        /// vtkShaderProgram::Build work (which is automatically called during
        /// Render/PostRender).
        /// </summary>
        public unsafe void RemoveShader(vtkShader shader) {
            global::vtkShaderProgram* vtkReturn;
            global::vtkShader* vtkinvar0;
            global::System.IntPtr thisPointer0;
            // Same checking order as AddShader: shader first, then this program.
            global::System.IntPtr thisPointer = ((vtkObjectBase)(shader)).GetNativePointer();
            vtkinvar0 = Module1.vtkShaderSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkShader*)(((void*)(vtkinvar0)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            thisPointer0 = m_instance;
            vtkReturn = Module1.vtkShaderProgramSafeDownCast(((global::vtkObjectBase*)(thisPointer0.ToPointer())));
            if ((((global::vtkShaderProgram*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkShaderProgramRemoveShader(vtkReturn, vtkinvar0);
        }
        /// <summary>
        /// NOTE: after changing shader sources, vtkShader::Modified need to be called
        /// (the UserFunction filter do that automatically)/This is mandatory to make
        /// vtkShaderProgram::Build work (which is automatically called during
        /// Render/PostRender).
        /// </summary>
        public unsafe void RemoveShader(int index) {
            global::vtkShaderProgram* vtkReturn;
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkShaderProgramSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkShaderProgram*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // index is forwarded unchanged; no range check against GetNumberOfShaders is made
            // here.
            Module1.vtkShaderProgramRemoveShader(vtkReturn, index);
        }
        /// <summary>
        /// Return an iterator for the collection
        /// </summary>
        public unsafe vtkCollectionIterator NewShaderIterator() {
            global::vtkShaderProgram* vtkReturn;
            global::System.IntPtr ReturnAsIntPtr;
            
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkShaderProgramSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkShaderProgram*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The iterator comes from the native NewShaderIterator and is wrapped with bConst
            // false like other returned objects.
            global::vtkCollectionIterator* retVal = ((global::vtkCollectionIterator*)(Module1.vtkShaderProgramNewShaderIterator(vtkReturn)));
            ReturnAsIntPtr = new System.IntPtr(((void*)(retVal)));
            return new vtkCollectionIterator(ReturnAsIntPtr, false);
        }
        /// <summary>
        /// Return the number of shaders in the program
        /// </summary>
        public unsafe int GetNumberOfShaders() {
            global::vtkShaderProgram* vtkReturn;
            global::System.IntPtr thisPointer = m_instance;
            vtkReturn = Module1.vtkShaderProgramSafeDownCast(((global::vtkObjectBase*)(thisPointer.ToPointer())));
            if ((((global::vtkShaderProgram*)(((void*)(vtkReturn)))) == (((void*)(0))))) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            int retVal = Module1.vtkShaderProgramGetNumberOfShaders(vtkReturn);
            return retVal;
        }
        /// <summary>
        /// Factory method. Returns a new vtkShaderProgram instance.
        /// </summary>
        public static unsafe vtkShaderProgram CreateShaderProgram(int type) {
            global::System.IntPtr ReturnAsIntPtr;
            
            // Static, so no this-object check is made. type is forwarded unchanged, and the
            // returned pointer is wrapped as it comes back.
            global::vtkShaderProgram* retVal = ((global::vtkShaderProgram*)(Module1.vtkShaderProgramStaticCreateShaderProgram(type)));
            ReturnAsIntPtr = new System.IntPtr(((void*)(retVal)));
            return new vtkShaderProgram(ReturnAsIntPtr, false);
        }
        /// <summary>
        /// Instantiate vtkShaderProgram object.
        /// </summary>
        public unsafe vtkShaderProgram() : 
                base(false) {
            // If creating or storing the native pointer throws, the finally disposes the
            // half-built wrapper and the exception propagates.
            bool createdOK = false;
            try {
                global::System.IntPtr tmp = new System.IntPtr(((void*)(Module1.vtkShaderProgramNew())));
                base.SetNativePointer(tmp);
                createdOK = true;
            }
            finally {
                if ((createdOK != true)) {
                    base.Dispose(true);
                }
            }
        }
        public vtkShaderProgram(bool donothing) : 
                base(donothing) {
        }
        public vtkShaderProgram(global::System.IntPtr native, bool bConst) : 
                base(native, bConst) {
        }
        private void XXXVTKCLEANERXXX() {
        }
        protected override void Dispose(bool a) {
            if (a) {
                try {
                    // Runs inside try so that base.Dispose(true) in the finally still runs if this
                    // step throws.
                    XXXVTKCLEANERXXX();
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
