-- The least a fresh install needs: one outlet and one SUPERVISOR who signs in as admin / admin.
INSERT INTO tb_outlet (id, nama, alamat, telepon) VALUES (1, 'Outlet Utama', '', '');
INSERT INTO tb_pegawai (id, nama, jabatan, telepon, id_outlet) VALUES (1, 'Admin', 'SUPERVISOR', '', 1);
INSERT INTO tb_akun (id_pegawai, username, password_hash) VALUES (1, 'admin', SHA2('admin', 256));
