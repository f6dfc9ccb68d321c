' Skeleton types, to be replaced by the real code.
