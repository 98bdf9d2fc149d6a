Partial Module modMainFunctions




End Module
