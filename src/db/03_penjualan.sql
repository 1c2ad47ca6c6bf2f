-- Promos, sales with their lines, receivable payments, sales returns and till sessions.
CREATE TABLE tb_promo (id INT AUTO_INCREMENT PRIMARY KEY, kode_promo VARCHAR(50) NOT NULL, keterangan VARCHAR(255) NOT NULL DEFAULT '', date_start DATE NOT NULL, date_end DATE NOT NULL, aktif TINYINT NOT NULL DEFAULT 1, is_deleted TINYINT NOT NULL DEFAULT 0) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE tb_promo_produk (id INT AUTO_INCREMENT PRIMARY KEY, id_promo INT NOT NULL, id_produk INT NOT NULL, jenis_promo VARCHAR(30) NOT NULL) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
-- kuota: packs the promo may be sold at in all (0 = no limit)
CREATE TABLE tb_promo_kemasan (id INT AUTO_INCREMENT PRIMARY KEY, id_promo_produk INT NOT NULL, id_satuan INT NOT NULL, harga_promo BIGINT NOT NULL, kuota DECIMAL(18,4) NOT NULL DEFAULT 0) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE tb_promo_syarat (id INT AUTO_INCREMENT PRIMARY KEY, id_promo_kemasan INT NOT NULL, id_produk INT NOT NULL, id_satuan INT NOT NULL, req_qty DECIMAL(18,4) NOT NULL) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE tb_penjualan (
  id INT AUTO_INCREMENT PRIMARY KEY,
  nomor_nota VARCHAR(40) NOT NULL UNIQUE,
  tanggal_transaksi DATETIME NOT NULL,
  id_outlet INT NOT NULL,
  kode_kasir VARCHAR(20) NOT NULL DEFAULT '',
  id_pegawai_kasir INT NOT NULL,
  id_customer INT NULL,
  total_transaksi BIGINT NOT NULL,
  bayar BIGINT NOT NULL,
  penggunaan_tunai BIGINT NOT NULL DEFAULT 0,
  nilai_bayar BIGINT NOT NULL DEFAULT 0,
  penggunaan_deposit BIGINT NOT NULL DEFAULT 0,
  penggunaan_poin BIGINT NOT NULL DEFAULT 0,
  nominal_debit BIGINT NOT NULL DEFAULT 0,
  bank_debit VARCHAR(50) NOT NULL DEFAULT '',
  nomor_kartu_debit VARCHAR(50) NOT NULL DEFAULT '',
  nominal_kredit BIGINT NOT NULL DEFAULT 0,
  bank_kredit VARCHAR(50) NOT NULL DEFAULT '',
  nomor_kartu_kredit VARCHAR(50) NOT NULL DEFAULT '',
  total_poin BIGINT NOT NULL DEFAULT 0,
  total_kredit BIGINT NOT NULL DEFAULT 0,
  sisa_kredit BIGINT NOT NULL DEFAULT 0,
  jatuh_tempo DATE NOT NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- qty in the unit id_satuan (qty_kemasan pieces each); hpp_total = cost of the pieces sold
CREATE TABLE tb_penjualan_detail (id INT AUTO_INCREMENT PRIMARY KEY, id_penjualan INT NOT NULL, id_produk INT NOT NULL, id_satuan INT NOT NULL, qty DECIMAL(18,4) NOT NULL, qty_kemasan DECIMAL(18,4) NOT NULL, harga BIGINT NOT NULL, subtotal_sebelum_promo BIGINT NOT NULL, potongan BIGINT NOT NULL DEFAULT 0, subtotal BIGINT NOT NULL, hpp_total BIGINT NOT NULL DEFAULT 0, qty_retur DECIMAL(18,4) NOT NULL DEFAULT 0) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE tb_penjualan_promo (id INT AUTO_INCREMENT PRIMARY KEY, id_penjualan INT NOT NULL, id_promo INT NOT NULL, id_produk INT NOT NULL, id_satuan INT NOT NULL, jenis_promo VARCHAR(30) NOT NULL, qty_kemasan DECIMAL(18,4) NOT NULL, potongan_harga BIGINT NOT NULL) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE tb_pembayaran_piutang (id INT AUTO_INCREMENT PRIMARY KEY, id_penjualan INT NOT NULL, waktu_created DATETIME NOT NULL, nilai_bayar BIGINT NOT NULL, penggunaan_deposit BIGINT NOT NULL DEFAULT 0, keterangan VARCHAR(255) NOT NULL DEFAULT '', id_pegawai INT NOT NULL) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE tb_retur_penjualan (id INT AUTO_INCREMENT PRIMARY KEY, nomor_transaksi VARCHAR(40) NOT NULL UNIQUE, id_penjualan INT NOT NULL, id_customer INT NULL, tanggal_retur DATETIME NOT NULL, nilai_retur BIGINT NOT NULL DEFAULT 0, terima_tunai_nominal BIGINT NOT NULL DEFAULT 0, terima_deposit BIGINT NOT NULL DEFAULT 0, deposit_potong_piutang BIGINT NOT NULL DEFAULT 0, id_pegawai INT NOT NULL) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
CREATE TABLE tb_retur_penjualan_detail (id INT AUTO_INCREMENT PRIMARY KEY, id_retur INT NOT NULL, id_produk INT NOT NULL, id_satuan INT NOT NULL, qty DECIMAL(18,4) NOT NULL, harga BIGINT NOT NULL, jenis_sumber VARCHAR(10) NOT NULL, id_etalase_display INT NOT NULL, expiry_date DATE NULL) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- a till session: opened with saldo_awal, closed with the counted saldo_akhir
CREATE TABLE tb_kas (id INT AUTO_INCREMENT PRIMARY KEY, id_outlet INT NOT NULL, id_pegawai INT NOT NULL, kode_kasir VARCHAR(20) NOT NULL DEFAULT '', waktu_buka DATETIME NOT NULL, saldo_awal BIGINT NOT NULL, waktu_tutup DATETIME NULL, saldo_akhir BIGINT NULL) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
